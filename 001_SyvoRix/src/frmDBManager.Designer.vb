Partial Class frmDBManager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDBManager))
        Me.tcDatabaseManager = New System.Windows.Forms.TabControl
        Me.tpCompSong = New System.Windows.Forms.TabPage
        Me.cbVACompAlbum = New System.Windows.Forms.ComboBox
        Me.cbVACompMedType = New System.Windows.Forms.ComboBox
        Me.lblVACompMedType = New System.Windows.Forms.Label
        Me.checkVACDPersRec = New System.Windows.Forms.CheckBox
        Me.txtVACompComposer = New System.Windows.Forms.TextBox
        Me.lblVACompComposer = New System.Windows.Forms.Label
        Me.lblDBManVACompMain = New System.Windows.Forms.Label
        Me.pbDBManVAComp = New System.Windows.Forms.PictureBox
        Me.txtVACDLast = New System.Windows.Forms.TextBox
        Me.lblVACDLast = New System.Windows.Forms.Label
        Me.lblVACompMedNr = New System.Windows.Forms.Label
        Me.lblVACompAlbum = New System.Windows.Forms.Label
        Me.lblVACompArtist = New System.Windows.Forms.Label
        Me.lblVACompTitle = New System.Windows.Forms.Label
        Me.cbVACompMedNr = New System.Windows.Forms.ComboBox
        Me.txtVACompArtist = New System.Windows.Forms.TextBox
        Me.txtVACompTitle = New System.Windows.Forms.TextBox
        Me.tpCDCol = New System.Windows.Forms.TabPage
        Me.checkCDCompilation = New System.Windows.Forms.CheckBox
        Me.checkCDPersRec = New System.Windows.Forms.CheckBox
        Me.btnCDGenreLookup = New System.Windows.Forms.Button
        Me.cbCDCountry = New System.Windows.Forms.ComboBox
        Me.lblCDCountry = New System.Windows.Forms.Label
        Me.txtCDComposer = New System.Windows.Forms.TextBox
        Me.lblCDComposer = New System.Windows.Forms.Label
        Me.btnCDNewGenre = New System.Windows.Forms.Button
        Me.lblDBManCDMain = New System.Windows.Forms.Label
        Me.pbDBManCD = New System.Windows.Forms.PictureBox
        Me.btnCDReset = New System.Windows.Forms.Button
        Me.btnCDNewDistributor = New System.Windows.Forms.Button
        Me.lblCDYear = New System.Windows.Forms.Label
        Me.lblCDCDQty = New System.Windows.Forms.Label
        Me.lblCDGenre = New System.Windows.Forms.Label
        Me.lblCDDistributor = New System.Windows.Forms.Label
        Me.lblCDCatalogNr = New System.Windows.Forms.Label
        Me.lblCDAlbum = New System.Windows.Forms.Label
        Me.lblCDArtist = New System.Windows.Forms.Label
        Me.cbCDYear = New System.Windows.Forms.ComboBox
        Me.cbCDCDQty = New System.Windows.Forms.ComboBox
        Me.cbCDGenre = New System.Windows.Forms.ComboBox
        Me.cbCDDistributor = New System.Windows.Forms.ComboBox
        Me.txtCDCatalogNr = New System.Windows.Forms.TextBox
        Me.txtCDAlbum = New System.Windows.Forms.TextBox
        Me.txtCDArtist = New System.Windows.Forms.TextBox
        Me.tpDVDCol = New System.Windows.Forms.TabPage
        Me.checkDVDPersRec = New System.Windows.Forms.CheckBox
        Me.btnDVDRatingSettings = New System.Windows.Forms.Button
        Me.txtDVDDirProd = New System.Windows.Forms.TextBox
        Me.lblDVDDirProd = New System.Windows.Forms.Label
        Me.cbDVDCountry = New System.Windows.Forms.ComboBox
        Me.lblDVDCountry = New System.Windows.Forms.Label
        Me.btnDVDGenreLookup = New System.Windows.Forms.Button
        Me.btnDVDReview = New System.Windows.Forms.Button
        Me.btnDVDNewGenre = New System.Windows.Forms.Button
        Me.btnDVDNewMediaType = New System.Windows.Forms.Button
        Me.pbDVDRatingHelp = New System.Windows.Forms.PictureBox
        Me.cbDVDFilmRating = New System.Windows.Forms.ComboBox
        Me.cbDVDMediaType = New System.Windows.Forms.ComboBox
        Me.lblDVDRating = New System.Windows.Forms.Label
        Me.lblDVDMediaType = New System.Windows.Forms.Label
        Me.lblDBManDVDMain = New System.Windows.Forms.Label
        Me.pbDBManDVD = New System.Windows.Forms.PictureBox
        Me.btnDVDReset = New System.Windows.Forms.Button
        Me.btnDVDNewLabel = New System.Windows.Forms.Button
        Me.lblDVDYear = New System.Windows.Forms.Label
        Me.lblDVDQty = New System.Windows.Forms.Label
        Me.lblDVDGenre = New System.Windows.Forms.Label
        Me.lblDVDLabel = New System.Windows.Forms.Label
        Me.lblDVDCatalogNr = New System.Windows.Forms.Label
        Me.lblDVDTitle = New System.Windows.Forms.Label
        Me.lblDVDStar = New System.Windows.Forms.Label
        Me.cbDVDYear = New System.Windows.Forms.ComboBox
        Me.cbDVDQty = New System.Windows.Forms.ComboBox
        Me.cbDVDGenre = New System.Windows.Forms.ComboBox
        Me.cbDVDLabel = New System.Windows.Forms.ComboBox
        Me.txtDVDCatalogNr = New System.Windows.Forms.TextBox
        Me.txtDVDTitle = New System.Windows.Forms.TextBox
        Me.txtDVDStar = New System.Windows.Forms.TextBox
        Me.tpLPCol = New System.Windows.Forms.TabPage
        Me.checkLPCompilation = New System.Windows.Forms.CheckBox
        Me.btnLPGenreLookup = New System.Windows.Forms.Button
        Me.cbLPCountry = New System.Windows.Forms.ComboBox
        Me.lblLPCountry = New System.Windows.Forms.Label
        Me.txtLPComposer = New System.Windows.Forms.TextBox
        Me.lblLPComposer = New System.Windows.Forms.Label
        Me.cbLPRPM = New System.Windows.Forms.ComboBox
        Me.cbLPDiameter = New System.Windows.Forms.ComboBox
        Me.lblLPRevolution = New System.Windows.Forms.Label
        Me.lblLPDiameter = New System.Windows.Forms.Label
        Me.btnLPNewGenre = New System.Windows.Forms.Button
        Me.lblDBManLPMain = New System.Windows.Forms.Label
        Me.pbDBManLP = New System.Windows.Forms.PictureBox
        Me.btnLPReset = New System.Windows.Forms.Button
        Me.btnLPNewDistributor = New System.Windows.Forms.Button
        Me.lblLPYear = New System.Windows.Forms.Label
        Me.lblLPLPQty = New System.Windows.Forms.Label
        Me.lblLPGenre = New System.Windows.Forms.Label
        Me.lblLPDistributor = New System.Windows.Forms.Label
        Me.lblLPCatalogNr = New System.Windows.Forms.Label
        Me.lblLPAlbum = New System.Windows.Forms.Label
        Me.lblLPArtist = New System.Windows.Forms.Label
        Me.cbLPYear = New System.Windows.Forms.ComboBox
        Me.cbLPLPQty = New System.Windows.Forms.ComboBox
        Me.cbLPGenre = New System.Windows.Forms.ComboBox
        Me.cbLPDistributor = New System.Windows.Forms.ComboBox
        Me.txtLPCatalogNr = New System.Windows.Forms.TextBox
        Me.txtLPAlbum = New System.Windows.Forms.TextBox
        Me.txtLPArtist = New System.Windows.Forms.TextBox
        Me.tpCassAudOri = New System.Windows.Forms.TabPage
        Me.checkCTCompilation = New System.Windows.Forms.CheckBox
        Me.btnAuCassGenreLookup = New System.Windows.Forms.Button
        Me.cbCassAuOrCountry = New System.Windows.Forms.ComboBox
        Me.lblCassAuOrCountry = New System.Windows.Forms.Label
        Me.txtCassAuOrComposer = New System.Windows.Forms.TextBox
        Me.lblCassAuOrComposer = New System.Windows.Forms.Label
        Me.btnAudCasReset = New System.Windows.Forms.Button
        Me.btnAuCassNewGenre = New System.Windows.Forms.Button
        Me.btnAudCasCDCheck = New System.Windows.Forms.Button
        Me.cbCassAuOrQty = New System.Windows.Forms.ComboBox
        Me.pbDBManCassAuOr = New System.Windows.Forms.PictureBox
        Me.checkCassAuOrDiscStatus = New System.Windows.Forms.CheckBox
        Me.cbCassAuOrYear = New System.Windows.Forms.ComboBox
        Me.cbCassAuOrGenre = New System.Windows.Forms.ComboBox
        Me.lblCassAuOrQty = New System.Windows.Forms.Label
        Me.lblCassAuOrYear = New System.Windows.Forms.Label
        Me.lblCassAuOrGenre = New System.Windows.Forms.Label
        Me.txtCassAuOrAlbum = New System.Windows.Forms.TextBox
        Me.txtCassAuOrArtist = New System.Windows.Forms.TextBox
        Me.lblCassAuOrAlbum = New System.Windows.Forms.Label
        Me.lblCassAuOrArtist = New System.Windows.Forms.Label
        Me.lblDBManCasAudOrMain = New System.Windows.Forms.Label
        Me.tpCassVidOri = New System.Windows.Forms.TabPage
        Me.btnViCassRatingSettings = New System.Windows.Forms.Button
        Me.btnViCassNewLabel = New System.Windows.Forms.Button
        Me.cbCassViOrLabel = New System.Windows.Forms.ComboBox
        Me.lblCassViOrLabel = New System.Windows.Forms.Label
        Me.cbCassViOrCountry = New System.Windows.Forms.ComboBox
        Me.lblCassViOrCountry = New System.Windows.Forms.Label
        Me.txtCassViOrDirProd = New System.Windows.Forms.TextBox
        Me.lblCassViOrDirProd = New System.Windows.Forms.Label
        Me.btnViCassGenreLookup = New System.Windows.Forms.Button
        Me.pbCasVidRatingHelp = New System.Windows.Forms.PictureBox
        Me.btnCasVidOrReview = New System.Windows.Forms.Button
        Me.btnVidCasReset = New System.Windows.Forms.Button
        Me.cbCassViOrRating = New System.Windows.Forms.ComboBox
        Me.lblCassViOrRating = New System.Windows.Forms.Label
        Me.btnViCassNewGenre = New System.Windows.Forms.Button
        Me.btnVidCasDVDCheck = New System.Windows.Forms.Button
        Me.cbCassViOrQty = New System.Windows.Forms.ComboBox
        Me.pbDBManCassVidOr = New System.Windows.Forms.PictureBox
        Me.checkCassViOrDiscStatus = New System.Windows.Forms.CheckBox
        Me.cbCassViOrYear = New System.Windows.Forms.ComboBox
        Me.cbCassViOrGenre = New System.Windows.Forms.ComboBox
        Me.txtCassViOrDesc = New System.Windows.Forms.TextBox
        Me.txtCassViOrTitle = New System.Windows.Forms.TextBox
        Me.txtCassViOrStar = New System.Windows.Forms.TextBox
        Me.lblCassViOrQty = New System.Windows.Forms.Label
        Me.lblCassViOrYear = New System.Windows.Forms.Label
        Me.lblCassViOrGenre = New System.Windows.Forms.Label
        Me.lblCassViOrDesc = New System.Windows.Forms.Label
        Me.lblCassViOrTitle = New System.Windows.Forms.Label
        Me.lblCassViOrStar = New System.Windows.Forms.Label
        Me.lblDBManCasVidOrMain = New System.Windows.Forms.Label
        Me.tpWishlist = New System.Windows.Forms.TabPage
        Me.lblWLMedia = New System.Windows.Forms.Label
        Me.btnWLNewList = New System.Windows.Forms.Button
        Me.cbWLList = New System.Windows.Forms.ComboBox
        Me.lblWLList = New System.Windows.Forms.Label
        Me.txtWLAlbum = New System.Windows.Forms.TextBox
        Me.txtWLTitle = New System.Windows.Forms.TextBox
        Me.txtWLArtist = New System.Windows.Forms.TextBox
        Me.lblWLAlbum = New System.Windows.Forms.Label
        Me.lblWLTitle = New System.Windows.Forms.Label
        Me.lblWLArtist = New System.Windows.Forms.Label
        Me.pbDBManWishlists = New System.Windows.Forms.PictureBox
        Me.lblDBManWishlistMain = New System.Windows.Forms.Label
        Me.lblDBManImageDescr = New System.Windows.Forms.Label
        Me.btnDBManGetImage = New System.Windows.Forms.Button
        Me.gbDBManagerImage = New System.Windows.Forms.GroupBox
        Me.lblDBManImageRetain = New System.Windows.Forms.Label
        Me.pbDBManEnlarge = New System.Windows.Forms.PictureBox
        Me.lblDBManPicPath = New System.Windows.Forms.Label
        Me.lblDBManPicPathDesc = New System.Windows.Forms.Label
        Me.checkDBManagerRetainImage = New System.Windows.Forms.CheckBox
        Me.btnDBManRemImage = New System.Windows.Forms.Button
        Me.pbDBManager = New System.Windows.Forms.PictureBox
        Me.btnDBManAdd = New System.Windows.Forms.Button
        Me.btnDBManUpdate = New System.Windows.Forms.Button
        Me.btnDBManClose = New System.Windows.Forms.Button
        Me.ToolTipDBMan = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.checkCassManViOrDiscStatus = New System.Windows.Forms.CheckBox
        Me.cbCassManViOrYear = New System.Windows.Forms.ComboBox
        Me.cbCassManViOrGenre = New System.Windows.Forms.ComboBox
        Me.txtCassManViOrDesc = New System.Windows.Forms.TextBox
        Me.txtCassManViOrTitle = New System.Windows.Forms.TextBox
        Me.txtCassManViOrStar = New System.Windows.Forms.TextBox
        Me.lblCassManViOrYear = New System.Windows.Forms.Label
        Me.lblCassManViOrGenre = New System.Windows.Forms.Label
        Me.lblCassManViOrDesc = New System.Windows.Forms.Label
        Me.lblCassManViOrTitle = New System.Windows.Forms.Label
        Me.lblCassManViOrStar = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.OpenFileDialogDBMan = New System.Windows.Forms.OpenFileDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblStatusDBManMessage = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnDBManLyrics = New System.Windows.Forms.Button
        Me.btnDBManNotes = New System.Windows.Forms.Button
        Me.btnCDCompList = New System.Windows.Forms.Button
        Me.btnLPCompList = New System.Windows.Forms.Button
        Me.btnAudCasCompList = New System.Windows.Forms.Button
        Me.tcDatabaseManager.SuspendLayout()
        Me.tpCompSong.SuspendLayout()
        CType(Me.pbDBManVAComp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCDCol.SuspendLayout()
        CType(Me.pbDBManCD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDVDCol.SuspendLayout()
        CType(Me.pbDVDRatingHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDBManDVD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpLPCol.SuspendLayout()
        CType(Me.pbDBManLP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCassAudOri.SuspendLayout()
        CType(Me.pbDBManCassAuOr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCassVidOri.SuspendLayout()
        CType(Me.pbCasVidRatingHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDBManCassVidOr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpWishlist.SuspendLayout()
        CType(Me.pbDBManWishlists, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDBManagerImage.SuspendLayout()
        CType(Me.pbDBManEnlarge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDBManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcDatabaseManager
        '
        Me.tcDatabaseManager.Controls.Add(Me.tpCompSong)
        Me.tcDatabaseManager.Controls.Add(Me.tpCDCol)
        Me.tcDatabaseManager.Controls.Add(Me.tpDVDCol)
        Me.tcDatabaseManager.Controls.Add(Me.tpLPCol)
        Me.tcDatabaseManager.Controls.Add(Me.tpCassAudOri)
        Me.tcDatabaseManager.Controls.Add(Me.tpCassVidOri)
        Me.tcDatabaseManager.Controls.Add(Me.tpWishlist)
        Me.tcDatabaseManager.Location = New System.Drawing.Point(8, 8)
        Me.tcDatabaseManager.Name = "tcDatabaseManager"
        Me.tcDatabaseManager.SelectedIndex = 0
        Me.tcDatabaseManager.Size = New System.Drawing.Size(530, 450)
        Me.tcDatabaseManager.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tcDatabaseManager.TabIndex = 0
        Me.tcDatabaseManager.TabStop = False
        '
        'tpCompSong
        '
        Me.tpCompSong.BackColor = System.Drawing.Color.Transparent
        Me.tpCompSong.Controls.Add(Me.cbVACompAlbum)
        Me.tpCompSong.Controls.Add(Me.cbVACompMedType)
        Me.tpCompSong.Controls.Add(Me.lblVACompMedType)
        Me.tpCompSong.Controls.Add(Me.checkVACDPersRec)
        Me.tpCompSong.Controls.Add(Me.txtVACompComposer)
        Me.tpCompSong.Controls.Add(Me.lblVACompComposer)
        Me.tpCompSong.Controls.Add(Me.lblDBManVACompMain)
        Me.tpCompSong.Controls.Add(Me.pbDBManVAComp)
        Me.tpCompSong.Controls.Add(Me.txtVACDLast)
        Me.tpCompSong.Controls.Add(Me.lblVACDLast)
        Me.tpCompSong.Controls.Add(Me.lblVACompMedNr)
        Me.tpCompSong.Controls.Add(Me.lblVACompAlbum)
        Me.tpCompSong.Controls.Add(Me.lblVACompArtist)
        Me.tpCompSong.Controls.Add(Me.lblVACompTitle)
        Me.tpCompSong.Controls.Add(Me.cbVACompMedNr)
        Me.tpCompSong.Controls.Add(Me.txtVACompArtist)
        Me.tpCompSong.Controls.Add(Me.txtVACompTitle)
        Me.tpCompSong.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tpCompSong.Location = New System.Drawing.Point(4, 22)
        Me.tpCompSong.Name = "tpCompSong"
        Me.tpCompSong.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCompSong.Size = New System.Drawing.Size(522, 424)
        Me.tpCompSong.TabIndex = 0
        Me.tpCompSong.Text = "VA Compilation"
        Me.tpCompSong.UseVisualStyleBackColor = True
        '
        'cbVACompAlbum
        '
        Me.cbVACompAlbum.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbVACompAlbum.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbVACompAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVACompAlbum.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbVACompAlbum.FormattingEnabled = True
        Me.cbVACompAlbum.Location = New System.Drawing.Point(10, 180)
        Me.cbVACompAlbum.Name = "cbVACompAlbum"
        Me.cbVACompAlbum.Size = New System.Drawing.Size(210, 21)
        Me.cbVACompAlbum.TabIndex = 2
        '
        'cbVACompMedType
        '
        Me.cbVACompMedType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVACompMedType.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbVACompMedType.FormattingEnabled = True
        Me.cbVACompMedType.Items.AddRange(New Object() {"Compact Disc", "Vinyl Record", "Cassette Tape"})
        Me.cbVACompMedType.Location = New System.Drawing.Point(250, 80)
        Me.cbVACompMedType.Name = "cbVACompMedType"
        Me.cbVACompMedType.Size = New System.Drawing.Size(180, 21)
        Me.cbVACompMedType.TabIndex = 4
        '
        'lblVACompMedType
        '
        Me.lblVACompMedType.AutoSize = True
        Me.lblVACompMedType.Location = New System.Drawing.Point(250, 60)
        Me.lblVACompMedType.Name = "lblVACompMedType"
        Me.lblVACompMedType.Size = New System.Drawing.Size(62, 13)
        Me.lblVACompMedType.TabIndex = 14
        Me.lblVACompMedType.Text = "Media type:"
        '
        'checkVACDPersRec
        '
        Me.checkVACDPersRec.AutoSize = True
        Me.checkVACDPersRec.Location = New System.Drawing.Point(10, 395)
        Me.checkVACDPersRec.Name = "checkVACDPersRec"
        Me.checkVACDPersRec.Size = New System.Drawing.Size(155, 17)
        Me.checkVACDPersRec.TabIndex = 6
        Me.checkVACDPersRec.Text = "This is a personal recording"
        Me.checkVACDPersRec.UseVisualStyleBackColor = True
        '
        'txtVACompComposer
        '
        Me.txtVACompComposer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVACompComposer.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtVACompComposer.Location = New System.Drawing.Point(10, 230)
        Me.txtVACompComposer.Name = "txtVACompComposer"
        Me.txtVACompComposer.Size = New System.Drawing.Size(210, 21)
        Me.txtVACompComposer.TabIndex = 3
        '
        'lblVACompComposer
        '
        Me.lblVACompComposer.AutoSize = True
        Me.lblVACompComposer.Location = New System.Drawing.Point(10, 210)
        Me.lblVACompComposer.Name = "lblVACompComposer"
        Me.lblVACompComposer.Size = New System.Drawing.Size(57, 13)
        Me.lblVACompComposer.TabIndex = 13
        Me.lblVACompComposer.Text = "Composer:"
        '
        'lblDBManVACompMain
        '
        Me.lblDBManVACompMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManVACompMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManVACompMain.Name = "lblDBManVACompMain"
        Me.lblDBManVACompMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManVACompMain.TabIndex = 12
        Me.lblDBManVACompMain.Text = "Create and manage an index of all songs contained on all various artists compilat" & _
            "ions in your music cd collection."
        '
        'pbDBManVAComp
        '
        Me.pbDBManVAComp.BackgroundImage = My.Resources.Resources.va_artists_32
        Me.pbDBManVAComp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManVAComp.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManVAComp.Name = "pbDBManVAComp"
        Me.pbDBManVAComp.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManVAComp.TabIndex = 11
        Me.pbDBManVAComp.TabStop = False
        '
        'txtVACDLast
        '
        Me.txtVACDLast.BackColor = System.Drawing.SystemColors.Window
        Me.txtVACDLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVACDLast.ForeColor = System.Drawing.Color.DarkRed
        Me.txtVACDLast.Location = New System.Drawing.Point(10, 330)
        Me.txtVACDLast.Multiline = True
        Me.txtVACDLast.Name = "txtVACDLast"
        Me.txtVACDLast.ReadOnly = True
        Me.txtVACDLast.Size = New System.Drawing.Size(500, 21)
        Me.txtVACDLast.TabIndex = 6
        Me.txtVACDLast.TabStop = False
        '
        'lblVACDLast
        '
        Me.lblVACDLast.AutoSize = True
        Me.lblVACDLast.Location = New System.Drawing.Point(10, 310)
        Me.lblVACDLast.Name = "lblVACDLast"
        Me.lblVACDLast.Size = New System.Drawing.Size(96, 13)
        Me.lblVACDLast.TabIndex = 9
        Me.lblVACDLast.Text = "Last record added:"
        '
        'lblVACompMedNr
        '
        Me.lblVACompMedNr.AutoSize = True
        Me.lblVACompMedNr.Location = New System.Drawing.Point(250, 110)
        Me.lblVACompMedNr.Name = "lblVACompMedNr"
        Me.lblVACompMedNr.Size = New System.Drawing.Size(77, 13)
        Me.lblVACompMedNr.TabIndex = 8
        Me.lblVACompMedNr.Text = "Media number:"
        '
        'lblVACompAlbum
        '
        Me.lblVACompAlbum.AutoSize = True
        Me.lblVACompAlbum.Location = New System.Drawing.Point(10, 160)
        Me.lblVACompAlbum.Name = "lblVACompAlbum"
        Me.lblVACompAlbum.Size = New System.Drawing.Size(39, 13)
        Me.lblVACompAlbum.TabIndex = 7
        Me.lblVACompAlbum.Text = "Album:"
        '
        'lblVACompArtist
        '
        Me.lblVACompArtist.AutoSize = True
        Me.lblVACompArtist.Location = New System.Drawing.Point(10, 110)
        Me.lblVACompArtist.Name = "lblVACompArtist"
        Me.lblVACompArtist.Size = New System.Drawing.Size(33, 13)
        Me.lblVACompArtist.TabIndex = 6
        Me.lblVACompArtist.Text = "Artist:"
        '
        'lblVACompTitle
        '
        Me.lblVACompTitle.AutoSize = True
        Me.lblVACompTitle.Location = New System.Drawing.Point(10, 60)
        Me.lblVACompTitle.Name = "lblVACompTitle"
        Me.lblVACompTitle.Size = New System.Drawing.Size(54, 13)
        Me.lblVACompTitle.TabIndex = 5
        Me.lblVACompTitle.Text = "Song title:"
        '
        'cbVACompMedNr
        '
        Me.cbVACompMedNr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVACompMedNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVACompMedNr.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbVACompMedNr.FormattingEnabled = True
        Me.cbVACompMedNr.Location = New System.Drawing.Point(250, 130)
        Me.cbVACompMedNr.Name = "cbVACompMedNr"
        Me.cbVACompMedNr.Size = New System.Drawing.Size(90, 21)
        Me.cbVACompMedNr.TabIndex = 5
        '
        'txtVACompArtist
        '
        Me.txtVACompArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVACompArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtVACompArtist.Location = New System.Drawing.Point(10, 130)
        Me.txtVACompArtist.Name = "txtVACompArtist"
        Me.txtVACompArtist.Size = New System.Drawing.Size(210, 21)
        Me.txtVACompArtist.TabIndex = 1
        '
        'txtVACompTitle
        '
        Me.txtVACompTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVACompTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtVACompTitle.Location = New System.Drawing.Point(10, 80)
        Me.txtVACompTitle.Name = "txtVACompTitle"
        Me.txtVACompTitle.Size = New System.Drawing.Size(210, 21)
        Me.txtVACompTitle.TabIndex = 0
        '
        'tpCDCol
        '
        Me.tpCDCol.Controls.Add(Me.btnCDCompList)
        Me.tpCDCol.Controls.Add(Me.checkCDCompilation)
        Me.tpCDCol.Controls.Add(Me.checkCDPersRec)
        Me.tpCDCol.Controls.Add(Me.btnCDGenreLookup)
        Me.tpCDCol.Controls.Add(Me.cbCDCountry)
        Me.tpCDCol.Controls.Add(Me.lblCDCountry)
        Me.tpCDCol.Controls.Add(Me.txtCDComposer)
        Me.tpCDCol.Controls.Add(Me.lblCDComposer)
        Me.tpCDCol.Controls.Add(Me.btnCDNewGenre)
        Me.tpCDCol.Controls.Add(Me.lblDBManCDMain)
        Me.tpCDCol.Controls.Add(Me.pbDBManCD)
        Me.tpCDCol.Controls.Add(Me.btnCDReset)
        Me.tpCDCol.Controls.Add(Me.btnCDNewDistributor)
        Me.tpCDCol.Controls.Add(Me.lblCDYear)
        Me.tpCDCol.Controls.Add(Me.lblCDCDQty)
        Me.tpCDCol.Controls.Add(Me.lblCDGenre)
        Me.tpCDCol.Controls.Add(Me.lblCDDistributor)
        Me.tpCDCol.Controls.Add(Me.lblCDCatalogNr)
        Me.tpCDCol.Controls.Add(Me.lblCDAlbum)
        Me.tpCDCol.Controls.Add(Me.lblCDArtist)
        Me.tpCDCol.Controls.Add(Me.cbCDYear)
        Me.tpCDCol.Controls.Add(Me.cbCDCDQty)
        Me.tpCDCol.Controls.Add(Me.cbCDGenre)
        Me.tpCDCol.Controls.Add(Me.cbCDDistributor)
        Me.tpCDCol.Controls.Add(Me.txtCDCatalogNr)
        Me.tpCDCol.Controls.Add(Me.txtCDAlbum)
        Me.tpCDCol.Controls.Add(Me.txtCDArtist)
        Me.tpCDCol.Location = New System.Drawing.Point(4, 22)
        Me.tpCDCol.Name = "tpCDCol"
        Me.tpCDCol.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCDCol.Size = New System.Drawing.Size(522, 424)
        Me.tpCDCol.TabIndex = 1
        Me.tpCDCol.Text = "Music CD"
        Me.tpCDCol.UseVisualStyleBackColor = True
        '
        'checkCDCompilation
        '
        Me.checkCDCompilation.AutoSize = True
        Me.checkCDCompilation.Location = New System.Drawing.Point(10, 372)
        Me.checkCDCompilation.Name = "checkCDCompilation"
        Me.checkCDCompilation.Size = New System.Drawing.Size(188, 17)
        Me.checkCDCompilation.TabIndex = 21
        Me.checkCDCompilation.Text = "This is a various artists compilation"
        Me.checkCDCompilation.UseVisualStyleBackColor = True
        '
        'checkCDPersRec
        '
        Me.checkCDPersRec.AutoSize = True
        Me.checkCDPersRec.Location = New System.Drawing.Point(10, 395)
        Me.checkCDPersRec.Name = "checkCDPersRec"
        Me.checkCDPersRec.Size = New System.Drawing.Size(155, 17)
        Me.checkCDPersRec.TabIndex = 20
        Me.checkCDPersRec.Text = "This is a personal recording"
        Me.checkCDPersRec.UseVisualStyleBackColor = True
        '
        'btnCDGenreLookup
        '
        Me.btnCDGenreLookup.Image = My.Resources.Resources.websearch
        Me.btnCDGenreLookup.Location = New System.Drawing.Point(465, 78)
        Me.btnCDGenreLookup.Name = "btnCDGenreLookup"
        Me.btnCDGenreLookup.Size = New System.Drawing.Size(25, 25)
        Me.btnCDGenreLookup.TabIndex = 19
        Me.btnCDGenreLookup.UseVisualStyleBackColor = True
        '
        'cbCDCountry
        '
        Me.cbCDCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCDCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCDCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCDCountry.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCDCountry.FormattingEnabled = True
        Me.cbCDCountry.Location = New System.Drawing.Point(250, 180)
        Me.cbCDCountry.Name = "cbCDCountry"
        Me.cbCDCountry.Size = New System.Drawing.Size(180, 21)
        Me.cbCDCountry.TabIndex = 10
        '
        'lblCDCountry
        '
        Me.lblCDCountry.AutoSize = True
        Me.lblCDCountry.Location = New System.Drawing.Point(250, 160)
        Me.lblCDCountry.Name = "lblCDCountry"
        Me.lblCDCountry.Size = New System.Drawing.Size(46, 13)
        Me.lblCDCountry.TabIndex = 18
        Me.lblCDCountry.Text = "Country:"
        '
        'txtCDComposer
        '
        Me.txtCDComposer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDComposer.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCDComposer.Location = New System.Drawing.Point(10, 180)
        Me.txtCDComposer.Name = "txtCDComposer"
        Me.txtCDComposer.Size = New System.Drawing.Size(210, 21)
        Me.txtCDComposer.TabIndex = 2
        '
        'lblCDComposer
        '
        Me.lblCDComposer.AutoSize = True
        Me.lblCDComposer.Location = New System.Drawing.Point(10, 160)
        Me.lblCDComposer.Name = "lblCDComposer"
        Me.lblCDComposer.Size = New System.Drawing.Size(57, 13)
        Me.lblCDComposer.TabIndex = 16
        Me.lblCDComposer.Text = "Composer:"
        '
        'btnCDNewGenre
        '
        Me.btnCDNewGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCDNewGenre.Image = My.Resources.Resources.add_new_16
        Me.btnCDNewGenre.Location = New System.Drawing.Point(435, 78)
        Me.btnCDNewGenre.Name = "btnCDNewGenre"
        Me.btnCDNewGenre.Size = New System.Drawing.Size(25, 25)
        Me.btnCDNewGenre.TabIndex = 7
        Me.btnCDNewGenre.UseVisualStyleBackColor = True
        '
        'lblDBManCDMain
        '
        Me.lblDBManCDMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManCDMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManCDMain.Name = "lblDBManCDMain"
        Me.lblDBManCDMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManCDMain.TabIndex = 14
        Me.lblDBManCDMain.Text = "Create and manage and index of all music cd's in your collection."
        '
        'pbDBManCD
        '
        Me.pbDBManCD.BackgroundImage = My.Resources.Resources.cd_32
        Me.pbDBManCD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManCD.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManCD.Name = "pbDBManCD"
        Me.pbDBManCD.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManCD.TabIndex = 13
        Me.pbDBManCD.TabStop = False
        '
        'btnCDReset
        '
        Me.btnCDReset.Location = New System.Drawing.Point(435, 390)
        Me.btnCDReset.Name = "btnCDReset"
        Me.btnCDReset.Size = New System.Drawing.Size(75, 23)
        Me.btnCDReset.TabIndex = 11
        Me.btnCDReset.Text = "Reset"
        Me.btnCDReset.UseVisualStyleBackColor = True
        '
        'btnCDNewDistributor
        '
        Me.btnCDNewDistributor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCDNewDistributor.Image = My.Resources.Resources.add_new_16
        Me.btnCDNewDistributor.Location = New System.Drawing.Point(195, 278)
        Me.btnCDNewDistributor.Name = "btnCDNewDistributor"
        Me.btnCDNewDistributor.Size = New System.Drawing.Size(25, 25)
        Me.btnCDNewDistributor.TabIndex = 5
        Me.btnCDNewDistributor.TabStop = False
        Me.btnCDNewDistributor.UseVisualStyleBackColor = True
        '
        'lblCDYear
        '
        Me.lblCDYear.AutoSize = True
        Me.lblCDYear.Location = New System.Drawing.Point(345, 110)
        Me.lblCDYear.Name = "lblCDYear"
        Me.lblCDYear.Size = New System.Drawing.Size(72, 13)
        Me.lblCDYear.TabIndex = 2
        Me.lblCDYear.Text = "Release year:"
        '
        'lblCDCDQty
        '
        Me.lblCDCDQty.AutoSize = True
        Me.lblCDCDQty.Location = New System.Drawing.Point(250, 110)
        Me.lblCDCDQty.Name = "lblCDCDQty"
        Me.lblCDCDQty.Size = New System.Drawing.Size(55, 13)
        Me.lblCDCDQty.TabIndex = 2
        Me.lblCDCDQty.Text = "CD count:"
        '
        'lblCDGenre
        '
        Me.lblCDGenre.AutoSize = True
        Me.lblCDGenre.Location = New System.Drawing.Point(250, 60)
        Me.lblCDGenre.Name = "lblCDGenre"
        Me.lblCDGenre.Size = New System.Drawing.Size(39, 13)
        Me.lblCDGenre.TabIndex = 2
        Me.lblCDGenre.Text = "Genre:"
        '
        'lblCDDistributor
        '
        Me.lblCDDistributor.AutoSize = True
        Me.lblCDDistributor.Location = New System.Drawing.Point(10, 260)
        Me.lblCDDistributor.Name = "lblCDDistributor"
        Me.lblCDDistributor.Size = New System.Drawing.Size(57, 13)
        Me.lblCDDistributor.TabIndex = 2
        Me.lblCDDistributor.Text = "Distributor:"
        '
        'lblCDCatalogNr
        '
        Me.lblCDCatalogNr.AutoSize = True
        Me.lblCDCatalogNr.Location = New System.Drawing.Point(10, 210)
        Me.lblCDCatalogNr.Name = "lblCDCatalogNr"
        Me.lblCDCatalogNr.Size = New System.Drawing.Size(117, 13)
        Me.lblCDCatalogNr.TabIndex = 2
        Me.lblCDCatalogNr.Text = "Catalog/Stock number:"
        '
        'lblCDAlbum
        '
        Me.lblCDAlbum.AutoSize = True
        Me.lblCDAlbum.Location = New System.Drawing.Point(10, 110)
        Me.lblCDAlbum.Name = "lblCDAlbum"
        Me.lblCDAlbum.Size = New System.Drawing.Size(39, 13)
        Me.lblCDAlbum.TabIndex = 2
        Me.lblCDAlbum.Text = "Album:"
        '
        'lblCDArtist
        '
        Me.lblCDArtist.AutoSize = True
        Me.lblCDArtist.Location = New System.Drawing.Point(10, 60)
        Me.lblCDArtist.Name = "lblCDArtist"
        Me.lblCDArtist.Size = New System.Drawing.Size(33, 13)
        Me.lblCDArtist.TabIndex = 2
        Me.lblCDArtist.Text = "Artist:"
        '
        'cbCDYear
        '
        Me.cbCDYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCDYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCDYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCDYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCDYear.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCDYear.FormattingEnabled = True
        Me.cbCDYear.Location = New System.Drawing.Point(345, 130)
        Me.cbCDYear.Name = "cbCDYear"
        Me.cbCDYear.Size = New System.Drawing.Size(85, 21)
        Me.cbCDYear.TabIndex = 9
        '
        'cbCDCDQty
        '
        Me.cbCDCDQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCDCDQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCDCDQty.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCDCDQty.FormattingEnabled = True
        Me.cbCDCDQty.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cbCDCDQty.Location = New System.Drawing.Point(250, 130)
        Me.cbCDCDQty.Name = "cbCDCDQty"
        Me.cbCDCDQty.Size = New System.Drawing.Size(85, 21)
        Me.cbCDCDQty.TabIndex = 8
        '
        'cbCDGenre
        '
        Me.cbCDGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCDGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCDGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCDGenre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCDGenre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCDGenre.FormattingEnabled = True
        Me.cbCDGenre.Location = New System.Drawing.Point(250, 80)
        Me.cbCDGenre.Name = "cbCDGenre"
        Me.cbCDGenre.Size = New System.Drawing.Size(180, 21)
        Me.cbCDGenre.TabIndex = 6
        '
        'cbCDDistributor
        '
        Me.cbCDDistributor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCDDistributor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCDDistributor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCDDistributor.DropDownWidth = 250
        Me.cbCDDistributor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCDDistributor.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCDDistributor.FormattingEnabled = True
        Me.cbCDDistributor.Location = New System.Drawing.Point(10, 280)
        Me.cbCDDistributor.Name = "cbCDDistributor"
        Me.cbCDDistributor.Size = New System.Drawing.Size(180, 21)
        Me.cbCDDistributor.TabIndex = 4
        '
        'txtCDCatalogNr
        '
        Me.txtCDCatalogNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDCatalogNr.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCDCatalogNr.Location = New System.Drawing.Point(10, 230)
        Me.txtCDCatalogNr.Name = "txtCDCatalogNr"
        Me.txtCDCatalogNr.Size = New System.Drawing.Size(210, 21)
        Me.txtCDCatalogNr.TabIndex = 3
        '
        'txtCDAlbum
        '
        Me.txtCDAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDAlbum.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCDAlbum.Location = New System.Drawing.Point(10, 130)
        Me.txtCDAlbum.Name = "txtCDAlbum"
        Me.txtCDAlbum.Size = New System.Drawing.Size(210, 21)
        Me.txtCDAlbum.TabIndex = 1
        '
        'txtCDArtist
        '
        Me.txtCDArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCDArtist.Location = New System.Drawing.Point(10, 80)
        Me.txtCDArtist.Name = "txtCDArtist"
        Me.txtCDArtist.Size = New System.Drawing.Size(210, 21)
        Me.txtCDArtist.TabIndex = 0
        '
        'tpDVDCol
        '
        Me.tpDVDCol.Controls.Add(Me.checkDVDPersRec)
        Me.tpDVDCol.Controls.Add(Me.btnDVDRatingSettings)
        Me.tpDVDCol.Controls.Add(Me.txtDVDDirProd)
        Me.tpDVDCol.Controls.Add(Me.lblDVDDirProd)
        Me.tpDVDCol.Controls.Add(Me.cbDVDCountry)
        Me.tpDVDCol.Controls.Add(Me.lblDVDCountry)
        Me.tpDVDCol.Controls.Add(Me.btnDVDGenreLookup)
        Me.tpDVDCol.Controls.Add(Me.btnDVDReview)
        Me.tpDVDCol.Controls.Add(Me.btnDVDNewGenre)
        Me.tpDVDCol.Controls.Add(Me.btnDVDNewMediaType)
        Me.tpDVDCol.Controls.Add(Me.pbDVDRatingHelp)
        Me.tpDVDCol.Controls.Add(Me.cbDVDFilmRating)
        Me.tpDVDCol.Controls.Add(Me.cbDVDMediaType)
        Me.tpDVDCol.Controls.Add(Me.lblDVDRating)
        Me.tpDVDCol.Controls.Add(Me.lblDVDMediaType)
        Me.tpDVDCol.Controls.Add(Me.lblDBManDVDMain)
        Me.tpDVDCol.Controls.Add(Me.pbDBManDVD)
        Me.tpDVDCol.Controls.Add(Me.btnDVDReset)
        Me.tpDVDCol.Controls.Add(Me.btnDVDNewLabel)
        Me.tpDVDCol.Controls.Add(Me.lblDVDYear)
        Me.tpDVDCol.Controls.Add(Me.lblDVDQty)
        Me.tpDVDCol.Controls.Add(Me.lblDVDGenre)
        Me.tpDVDCol.Controls.Add(Me.lblDVDLabel)
        Me.tpDVDCol.Controls.Add(Me.lblDVDCatalogNr)
        Me.tpDVDCol.Controls.Add(Me.lblDVDTitle)
        Me.tpDVDCol.Controls.Add(Me.lblDVDStar)
        Me.tpDVDCol.Controls.Add(Me.cbDVDYear)
        Me.tpDVDCol.Controls.Add(Me.cbDVDQty)
        Me.tpDVDCol.Controls.Add(Me.cbDVDGenre)
        Me.tpDVDCol.Controls.Add(Me.cbDVDLabel)
        Me.tpDVDCol.Controls.Add(Me.txtDVDCatalogNr)
        Me.tpDVDCol.Controls.Add(Me.txtDVDTitle)
        Me.tpDVDCol.Controls.Add(Me.txtDVDStar)
        Me.tpDVDCol.Location = New System.Drawing.Point(4, 22)
        Me.tpDVDCol.Name = "tpDVDCol"
        Me.tpDVDCol.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDVDCol.Size = New System.Drawing.Size(522, 424)
        Me.tpDVDCol.TabIndex = 2
        Me.tpDVDCol.Text = "Video Disc"
        Me.tpDVDCol.UseVisualStyleBackColor = True
        '
        'checkDVDPersRec
        '
        Me.checkDVDPersRec.AutoSize = True
        Me.checkDVDPersRec.Location = New System.Drawing.Point(10, 395)
        Me.checkDVDPersRec.Name = "checkDVDPersRec"
        Me.checkDVDPersRec.Size = New System.Drawing.Size(155, 17)
        Me.checkDVDPersRec.TabIndex = 6
        Me.checkDVDPersRec.Text = "This is a personal recording"
        Me.checkDVDPersRec.UseVisualStyleBackColor = True
        '
        'btnDVDRatingSettings
        '
        Me.btnDVDRatingSettings.Image = My.Resources.Resources.settings_16
        Me.btnDVDRatingSettings.Location = New System.Drawing.Point(435, 278)
        Me.btnDVDRatingSettings.Name = "btnDVDRatingSettings"
        Me.btnDVDRatingSettings.Size = New System.Drawing.Size(25, 25)
        Me.btnDVDRatingSettings.TabIndex = 16
        Me.btnDVDRatingSettings.UseVisualStyleBackColor = True
        '
        'txtDVDDirProd
        '
        Me.txtDVDDirProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDVDDirProd.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtDVDDirProd.Location = New System.Drawing.Point(10, 180)
        Me.txtDVDDirProd.Name = "txtDVDDirProd"
        Me.txtDVDDirProd.Size = New System.Drawing.Size(210, 21)
        Me.txtDVDDirProd.TabIndex = 2
        '
        'lblDVDDirProd
        '
        Me.lblDVDDirProd.AutoSize = True
        Me.lblDVDDirProd.Location = New System.Drawing.Point(10, 160)
        Me.lblDVDDirProd.Name = "lblDVDDirProd"
        Me.lblDVDDirProd.Size = New System.Drawing.Size(95, 13)
        Me.lblDVDDirProd.TabIndex = 26
        Me.lblDVDDirProd.Text = "Director/Producer:"
        '
        'cbDVDCountry
        '
        Me.cbDVDCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbDVDCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbDVDCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDCountry.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDCountry.FormattingEnabled = True
        Me.cbDVDCountry.Location = New System.Drawing.Point(250, 180)
        Me.cbDVDCountry.Name = "cbDVDCountry"
        Me.cbDVDCountry.Size = New System.Drawing.Size(180, 21)
        Me.cbDVDCountry.TabIndex = 12
        '
        'lblDVDCountry
        '
        Me.lblDVDCountry.AutoSize = True
        Me.lblDVDCountry.Location = New System.Drawing.Point(250, 160)
        Me.lblDVDCountry.Name = "lblDVDCountry"
        Me.lblDVDCountry.Size = New System.Drawing.Size(46, 13)
        Me.lblDVDCountry.TabIndex = 24
        Me.lblDVDCountry.Text = "Country:"
        '
        'btnDVDGenreLookup
        '
        Me.btnDVDGenreLookup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDVDGenreLookup.Image = My.Resources.Resources.websearch
        Me.btnDVDGenreLookup.Location = New System.Drawing.Point(465, 78)
        Me.btnDVDGenreLookup.Name = "btnDVDGenreLookup"
        Me.btnDVDGenreLookup.Size = New System.Drawing.Size(25, 25)
        Me.btnDVDGenreLookup.TabIndex = 9
        Me.btnDVDGenreLookup.UseVisualStyleBackColor = True
        '
        'btnDVDReview
        '
        Me.btnDVDReview.Enabled = False
        Me.btnDVDReview.Location = New System.Drawing.Point(354, 390)
        Me.btnDVDReview.Name = "btnDVDReview"
        Me.btnDVDReview.Size = New System.Drawing.Size(75, 23)
        Me.btnDVDReview.TabIndex = 17
        Me.btnDVDReview.Text = "Review"
        Me.btnDVDReview.UseVisualStyleBackColor = True
        '
        'btnDVDNewGenre
        '
        Me.btnDVDNewGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDVDNewGenre.Image = My.Resources.Resources.add_new_16
        Me.btnDVDNewGenre.Location = New System.Drawing.Point(435, 78)
        Me.btnDVDNewGenre.Name = "btnDVDNewGenre"
        Me.btnDVDNewGenre.Size = New System.Drawing.Size(25, 25)
        Me.btnDVDNewGenre.TabIndex = 8
        Me.btnDVDNewGenre.UseVisualStyleBackColor = True
        '
        'btnDVDNewMediaType
        '
        Me.btnDVDNewMediaType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDVDNewMediaType.Image = My.Resources.Resources.add_new_16
        Me.btnDVDNewMediaType.Location = New System.Drawing.Point(435, 228)
        Me.btnDVDNewMediaType.Name = "btnDVDNewMediaType"
        Me.btnDVDNewMediaType.Size = New System.Drawing.Size(25, 25)
        Me.btnDVDNewMediaType.TabIndex = 14
        Me.btnDVDNewMediaType.UseVisualStyleBackColor = True
        '
        'pbDVDRatingHelp
        '
        Me.pbDVDRatingHelp.BackgroundImage = My.Resources.Resources.about_this_16
        Me.pbDVDRatingHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDVDRatingHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbDVDRatingHelp.Location = New System.Drawing.Point(410, 256)
        Me.pbDVDRatingHelp.Name = "pbDVDRatingHelp"
        Me.pbDVDRatingHelp.Size = New System.Drawing.Size(20, 20)
        Me.pbDVDRatingHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbDVDRatingHelp.TabIndex = 23
        Me.pbDVDRatingHelp.TabStop = False
        '
        'cbDVDFilmRating
        '
        Me.cbDVDFilmRating.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbDVDFilmRating.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbDVDFilmRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDFilmRating.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDFilmRating.FormattingEnabled = True
        Me.cbDVDFilmRating.Location = New System.Drawing.Point(250, 280)
        Me.cbDVDFilmRating.Name = "cbDVDFilmRating"
        Me.cbDVDFilmRating.Size = New System.Drawing.Size(180, 21)
        Me.cbDVDFilmRating.TabIndex = 15
        '
        'cbDVDMediaType
        '
        Me.cbDVDMediaType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbDVDMediaType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbDVDMediaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDMediaType.DropDownWidth = 180
        Me.cbDVDMediaType.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDMediaType.FormattingEnabled = True
        Me.cbDVDMediaType.Location = New System.Drawing.Point(250, 230)
        Me.cbDVDMediaType.Name = "cbDVDMediaType"
        Me.cbDVDMediaType.Size = New System.Drawing.Size(180, 21)
        Me.cbDVDMediaType.TabIndex = 13
        '
        'lblDVDRating
        '
        Me.lblDVDRating.AutoSize = True
        Me.lblDVDRating.Location = New System.Drawing.Point(250, 260)
        Me.lblDVDRating.Name = "lblDVDRating"
        Me.lblDVDRating.Size = New System.Drawing.Size(117, 13)
        Me.lblDVDRating.TabIndex = 20
        Me.lblDVDRating.Text = "Film rating/Certification:"
        '
        'lblDVDMediaType
        '
        Me.lblDVDMediaType.AutoSize = True
        Me.lblDVDMediaType.Location = New System.Drawing.Point(250, 210)
        Me.lblDVDMediaType.Name = "lblDVDMediaType"
        Me.lblDVDMediaType.Size = New System.Drawing.Size(62, 13)
        Me.lblDVDMediaType.TabIndex = 19
        Me.lblDVDMediaType.Text = "Media type:"
        '
        'lblDBManDVDMain
        '
        Me.lblDBManDVDMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManDVDMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManDVDMain.Name = "lblDBManDVDMain"
        Me.lblDBManDVDMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManDVDMain.TabIndex = 14
        Me.lblDBManDVDMain.Text = "Create and manage and index of all video material on DVD, Blu-Ray, or downloaded " & _
            "from the internet."
        '
        'pbDBManDVD
        '
        Me.pbDBManDVD.BackgroundImage = My.Resources.Resources.dvd_32
        Me.pbDBManDVD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManDVD.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManDVD.Name = "pbDBManDVD"
        Me.pbDBManDVD.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManDVD.TabIndex = 13
        Me.pbDBManDVD.TabStop = False
        '
        'btnDVDReset
        '
        Me.btnDVDReset.Location = New System.Drawing.Point(435, 390)
        Me.btnDVDReset.Name = "btnDVDReset"
        Me.btnDVDReset.Size = New System.Drawing.Size(75, 23)
        Me.btnDVDReset.TabIndex = 18
        Me.btnDVDReset.Text = "Reset"
        Me.btnDVDReset.UseVisualStyleBackColor = True
        '
        'btnDVDNewLabel
        '
        Me.btnDVDNewLabel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDVDNewLabel.Image = My.Resources.Resources.add_new_16
        Me.btnDVDNewLabel.Location = New System.Drawing.Point(195, 278)
        Me.btnDVDNewLabel.Name = "btnDVDNewLabel"
        Me.btnDVDNewLabel.Size = New System.Drawing.Size(25, 25)
        Me.btnDVDNewLabel.TabIndex = 5
        Me.btnDVDNewLabel.UseVisualStyleBackColor = True
        '
        'lblDVDYear
        '
        Me.lblDVDYear.AutoSize = True
        Me.lblDVDYear.Location = New System.Drawing.Point(345, 110)
        Me.lblDVDYear.Name = "lblDVDYear"
        Me.lblDVDYear.Size = New System.Drawing.Size(72, 13)
        Me.lblDVDYear.TabIndex = 12
        Me.lblDVDYear.Text = "Release year:"
        '
        'lblDVDQty
        '
        Me.lblDVDQty.AutoSize = True
        Me.lblDVDQty.Location = New System.Drawing.Point(250, 110)
        Me.lblDVDQty.Name = "lblDVDQty"
        Me.lblDVDQty.Size = New System.Drawing.Size(61, 13)
        Me.lblDVDQty.TabIndex = 11
        Me.lblDVDQty.Text = "Disc count:"
        '
        'lblDVDGenre
        '
        Me.lblDVDGenre.AutoSize = True
        Me.lblDVDGenre.Location = New System.Drawing.Point(250, 60)
        Me.lblDVDGenre.Name = "lblDVDGenre"
        Me.lblDVDGenre.Size = New System.Drawing.Size(112, 13)
        Me.lblDVDGenre.TabIndex = 14
        Me.lblDVDGenre.Text = "Genre / Film category:"
        '
        'lblDVDLabel
        '
        Me.lblDVDLabel.AutoSize = True
        Me.lblDVDLabel.Location = New System.Drawing.Point(10, 260)
        Me.lblDVDLabel.Name = "lblDVDLabel"
        Me.lblDVDLabel.Size = New System.Drawing.Size(125, 13)
        Me.lblDVDLabel.TabIndex = 17
        Me.lblDVDLabel.Text = "Motion picture distributor:"
        '
        'lblDVDCatalogNr
        '
        Me.lblDVDCatalogNr.AutoSize = True
        Me.lblDVDCatalogNr.Location = New System.Drawing.Point(10, 210)
        Me.lblDVDCatalogNr.Name = "lblDVDCatalogNr"
        Me.lblDVDCatalogNr.Size = New System.Drawing.Size(117, 13)
        Me.lblDVDCatalogNr.TabIndex = 16
        Me.lblDVDCatalogNr.Text = "Catalog/Stock number:"
        '
        'lblDVDTitle
        '
        Me.lblDVDTitle.AutoSize = True
        Me.lblDVDTitle.Location = New System.Drawing.Point(10, 110)
        Me.lblDVDTitle.Name = "lblDVDTitle"
        Me.lblDVDTitle.Size = New System.Drawing.Size(136, 13)
        Me.lblDVDTitle.TabIndex = 15
        Me.lblDVDTitle.Text = "Production title (Film name):"
        '
        'lblDVDStar
        '
        Me.lblDVDStar.AutoSize = True
        Me.lblDVDStar.Location = New System.Drawing.Point(10, 60)
        Me.lblDVDStar.Name = "lblDVDStar"
        Me.lblDVDStar.Size = New System.Drawing.Size(46, 13)
        Me.lblDVDStar.TabIndex = 13
        Me.lblDVDStar.Text = "Starring:"
        '
        'cbDVDYear
        '
        Me.cbDVDYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbDVDYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbDVDYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDVDYear.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDYear.FormattingEnabled = True
        Me.cbDVDYear.Location = New System.Drawing.Point(345, 130)
        Me.cbDVDYear.Name = "cbDVDYear"
        Me.cbDVDYear.Size = New System.Drawing.Size(85, 21)
        Me.cbDVDYear.TabIndex = 11
        '
        'cbDVDQty
        '
        Me.cbDVDQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDVDQty.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDQty.FormattingEnabled = True
        Me.cbDVDQty.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cbDVDQty.Location = New System.Drawing.Point(250, 130)
        Me.cbDVDQty.Name = "cbDVDQty"
        Me.cbDVDQty.Size = New System.Drawing.Size(85, 21)
        Me.cbDVDQty.TabIndex = 10
        '
        'cbDVDGenre
        '
        Me.cbDVDGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbDVDGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbDVDGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDGenre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDVDGenre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDGenre.FormattingEnabled = True
        Me.cbDVDGenre.Location = New System.Drawing.Point(250, 80)
        Me.cbDVDGenre.Name = "cbDVDGenre"
        Me.cbDVDGenre.Size = New System.Drawing.Size(180, 21)
        Me.cbDVDGenre.TabIndex = 7
        '
        'cbDVDLabel
        '
        Me.cbDVDLabel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbDVDLabel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbDVDLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDVDLabel.DropDownWidth = 250
        Me.cbDVDLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDVDLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbDVDLabel.FormattingEnabled = True
        Me.cbDVDLabel.Location = New System.Drawing.Point(10, 280)
        Me.cbDVDLabel.Name = "cbDVDLabel"
        Me.cbDVDLabel.Size = New System.Drawing.Size(180, 21)
        Me.cbDVDLabel.TabIndex = 4
        '
        'txtDVDCatalogNr
        '
        Me.txtDVDCatalogNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDVDCatalogNr.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtDVDCatalogNr.Location = New System.Drawing.Point(10, 230)
        Me.txtDVDCatalogNr.Name = "txtDVDCatalogNr"
        Me.txtDVDCatalogNr.Size = New System.Drawing.Size(210, 21)
        Me.txtDVDCatalogNr.TabIndex = 3
        '
        'txtDVDTitle
        '
        Me.txtDVDTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDVDTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtDVDTitle.Location = New System.Drawing.Point(10, 130)
        Me.txtDVDTitle.Name = "txtDVDTitle"
        Me.txtDVDTitle.Size = New System.Drawing.Size(210, 21)
        Me.txtDVDTitle.TabIndex = 1
        '
        'txtDVDStar
        '
        Me.txtDVDStar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDVDStar.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtDVDStar.Location = New System.Drawing.Point(10, 80)
        Me.txtDVDStar.Name = "txtDVDStar"
        Me.txtDVDStar.Size = New System.Drawing.Size(210, 21)
        Me.txtDVDStar.TabIndex = 0
        '
        'tpLPCol
        '
        Me.tpLPCol.Controls.Add(Me.btnLPCompList)
        Me.tpLPCol.Controls.Add(Me.checkLPCompilation)
        Me.tpLPCol.Controls.Add(Me.btnLPGenreLookup)
        Me.tpLPCol.Controls.Add(Me.cbLPCountry)
        Me.tpLPCol.Controls.Add(Me.lblLPCountry)
        Me.tpLPCol.Controls.Add(Me.txtLPComposer)
        Me.tpLPCol.Controls.Add(Me.lblLPComposer)
        Me.tpLPCol.Controls.Add(Me.cbLPRPM)
        Me.tpLPCol.Controls.Add(Me.cbLPDiameter)
        Me.tpLPCol.Controls.Add(Me.lblLPRevolution)
        Me.tpLPCol.Controls.Add(Me.lblLPDiameter)
        Me.tpLPCol.Controls.Add(Me.btnLPNewGenre)
        Me.tpLPCol.Controls.Add(Me.lblDBManLPMain)
        Me.tpLPCol.Controls.Add(Me.pbDBManLP)
        Me.tpLPCol.Controls.Add(Me.btnLPReset)
        Me.tpLPCol.Controls.Add(Me.btnLPNewDistributor)
        Me.tpLPCol.Controls.Add(Me.lblLPYear)
        Me.tpLPCol.Controls.Add(Me.lblLPLPQty)
        Me.tpLPCol.Controls.Add(Me.lblLPGenre)
        Me.tpLPCol.Controls.Add(Me.lblLPDistributor)
        Me.tpLPCol.Controls.Add(Me.lblLPCatalogNr)
        Me.tpLPCol.Controls.Add(Me.lblLPAlbum)
        Me.tpLPCol.Controls.Add(Me.lblLPArtist)
        Me.tpLPCol.Controls.Add(Me.cbLPYear)
        Me.tpLPCol.Controls.Add(Me.cbLPLPQty)
        Me.tpLPCol.Controls.Add(Me.cbLPGenre)
        Me.tpLPCol.Controls.Add(Me.cbLPDistributor)
        Me.tpLPCol.Controls.Add(Me.txtLPCatalogNr)
        Me.tpLPCol.Controls.Add(Me.txtLPAlbum)
        Me.tpLPCol.Controls.Add(Me.txtLPArtist)
        Me.tpLPCol.Location = New System.Drawing.Point(4, 22)
        Me.tpLPCol.Name = "tpLPCol"
        Me.tpLPCol.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLPCol.Size = New System.Drawing.Size(522, 424)
        Me.tpLPCol.TabIndex = 3
        Me.tpLPCol.Text = "Vinyl Record"
        Me.tpLPCol.UseVisualStyleBackColor = True
        '
        'checkLPCompilation
        '
        Me.checkLPCompilation.AutoSize = True
        Me.checkLPCompilation.Location = New System.Drawing.Point(10, 395)
        Me.checkLPCompilation.Name = "checkLPCompilation"
        Me.checkLPCompilation.Size = New System.Drawing.Size(188, 17)
        Me.checkLPCompilation.TabIndex = 26
        Me.checkLPCompilation.Text = "This is a various artists compilation"
        Me.checkLPCompilation.UseVisualStyleBackColor = True
        '
        'btnLPGenreLookup
        '
        Me.btnLPGenreLookup.Image = My.Resources.Resources.websearch
        Me.btnLPGenreLookup.Location = New System.Drawing.Point(465, 78)
        Me.btnLPGenreLookup.Name = "btnLPGenreLookup"
        Me.btnLPGenreLookup.Size = New System.Drawing.Size(25, 25)
        Me.btnLPGenreLookup.TabIndex = 25
        Me.btnLPGenreLookup.UseVisualStyleBackColor = True
        '
        'cbLPCountry
        '
        Me.cbLPCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLPCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLPCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPCountry.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPCountry.FormattingEnabled = True
        Me.cbLPCountry.Location = New System.Drawing.Point(250, 180)
        Me.cbLPCountry.Name = "cbLPCountry"
        Me.cbLPCountry.Size = New System.Drawing.Size(180, 21)
        Me.cbLPCountry.TabIndex = 10
        '
        'lblLPCountry
        '
        Me.lblLPCountry.AutoSize = True
        Me.lblLPCountry.Location = New System.Drawing.Point(250, 160)
        Me.lblLPCountry.Name = "lblLPCountry"
        Me.lblLPCountry.Size = New System.Drawing.Size(46, 13)
        Me.lblLPCountry.TabIndex = 24
        Me.lblLPCountry.Text = "Country:"
        '
        'txtLPComposer
        '
        Me.txtLPComposer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLPComposer.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtLPComposer.Location = New System.Drawing.Point(10, 180)
        Me.txtLPComposer.Name = "txtLPComposer"
        Me.txtLPComposer.Size = New System.Drawing.Size(210, 21)
        Me.txtLPComposer.TabIndex = 2
        '
        'lblLPComposer
        '
        Me.lblLPComposer.AutoSize = True
        Me.lblLPComposer.Location = New System.Drawing.Point(10, 160)
        Me.lblLPComposer.Name = "lblLPComposer"
        Me.lblLPComposer.Size = New System.Drawing.Size(57, 13)
        Me.lblLPComposer.TabIndex = 22
        Me.lblLPComposer.Text = "Composer:"
        '
        'cbLPRPM
        '
        Me.cbLPRPM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPRPM.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPRPM.FormattingEnabled = True
        Me.cbLPRPM.Items.AddRange(New Object() {"33,3", "45", "78"})
        Me.cbLPRPM.Location = New System.Drawing.Point(250, 280)
        Me.cbLPRPM.Name = "cbLPRPM"
        Me.cbLPRPM.Size = New System.Drawing.Size(180, 21)
        Me.cbLPRPM.TabIndex = 12
        '
        'cbLPDiameter
        '
        Me.cbLPDiameter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPDiameter.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPDiameter.FormattingEnabled = True
        Me.cbLPDiameter.Items.AddRange(New Object() {"12 inch (30cm)", "10 inch (25cm)", "7 inch (17.5cm)"})
        Me.cbLPDiameter.Location = New System.Drawing.Point(250, 230)
        Me.cbLPDiameter.Name = "cbLPDiameter"
        Me.cbLPDiameter.Size = New System.Drawing.Size(180, 21)
        Me.cbLPDiameter.TabIndex = 11
        '
        'lblLPRevolution
        '
        Me.lblLPRevolution.AutoSize = True
        Me.lblLPRevolution.Location = New System.Drawing.Point(250, 260)
        Me.lblLPRevolution.Name = "lblLPRevolution"
        Me.lblLPRevolution.Size = New System.Drawing.Size(118, 13)
        Me.lblLPRevolution.TabIndex = 21
        Me.lblLPRevolution.Text = "Revolutions per minute:"
        '
        'lblLPDiameter
        '
        Me.lblLPDiameter.AutoSize = True
        Me.lblLPDiameter.Location = New System.Drawing.Point(250, 210)
        Me.lblLPDiameter.Name = "lblLPDiameter"
        Me.lblLPDiameter.Size = New System.Drawing.Size(88, 13)
        Me.lblLPDiameter.TabIndex = 20
        Me.lblLPDiameter.Text = "Record diameter:"
        '
        'btnLPNewGenre
        '
        Me.btnLPNewGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLPNewGenre.Image = My.Resources.Resources.add_new_16
        Me.btnLPNewGenre.Location = New System.Drawing.Point(435, 78)
        Me.btnLPNewGenre.Name = "btnLPNewGenre"
        Me.btnLPNewGenre.Size = New System.Drawing.Size(25, 25)
        Me.btnLPNewGenre.TabIndex = 7
        Me.btnLPNewGenre.UseVisualStyleBackColor = True
        '
        'lblDBManLPMain
        '
        Me.lblDBManLPMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManLPMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManLPMain.Name = "lblDBManLPMain"
        Me.lblDBManLPMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManLPMain.TabIndex = 14
        Me.lblDBManLPMain.Text = "Create and manage and index of all gramophone (vinyl) records in your collection."
        '
        'pbDBManLP
        '
        Me.pbDBManLP.BackgroundImage = My.Resources.Resources.lp_record_32
        Me.pbDBManLP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManLP.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManLP.Name = "pbDBManLP"
        Me.pbDBManLP.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManLP.TabIndex = 13
        Me.pbDBManLP.TabStop = False
        '
        'btnLPReset
        '
        Me.btnLPReset.Location = New System.Drawing.Point(435, 390)
        Me.btnLPReset.Name = "btnLPReset"
        Me.btnLPReset.Size = New System.Drawing.Size(75, 23)
        Me.btnLPReset.TabIndex = 13
        Me.btnLPReset.Text = "Reset"
        Me.btnLPReset.UseVisualStyleBackColor = True
        '
        'btnLPNewDistributor
        '
        Me.btnLPNewDistributor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLPNewDistributor.Image = My.Resources.Resources.add_new_16
        Me.btnLPNewDistributor.Location = New System.Drawing.Point(195, 278)
        Me.btnLPNewDistributor.Name = "btnLPNewDistributor"
        Me.btnLPNewDistributor.Size = New System.Drawing.Size(25, 25)
        Me.btnLPNewDistributor.TabIndex = 5
        Me.btnLPNewDistributor.TabStop = False
        Me.btnLPNewDistributor.UseVisualStyleBackColor = True
        '
        'lblLPYear
        '
        Me.lblLPYear.AutoSize = True
        Me.lblLPYear.Location = New System.Drawing.Point(345, 110)
        Me.lblLPYear.Name = "lblLPYear"
        Me.lblLPYear.Size = New System.Drawing.Size(72, 13)
        Me.lblLPYear.TabIndex = 12
        Me.lblLPYear.Text = "Release year:"
        '
        'lblLPLPQty
        '
        Me.lblLPLPQty.AutoSize = True
        Me.lblLPLPQty.Location = New System.Drawing.Point(250, 110)
        Me.lblLPLPQty.Name = "lblLPLPQty"
        Me.lblLPLPQty.Size = New System.Drawing.Size(53, 13)
        Me.lblLPLPQty.TabIndex = 11
        Me.lblLPLPQty.Text = "LP count:"
        '
        'lblLPGenre
        '
        Me.lblLPGenre.AutoSize = True
        Me.lblLPGenre.Location = New System.Drawing.Point(250, 60)
        Me.lblLPGenre.Name = "lblLPGenre"
        Me.lblLPGenre.Size = New System.Drawing.Size(39, 13)
        Me.lblLPGenre.TabIndex = 14
        Me.lblLPGenre.Text = "Genre:"
        '
        'lblLPDistributor
        '
        Me.lblLPDistributor.AutoSize = True
        Me.lblLPDistributor.Location = New System.Drawing.Point(10, 260)
        Me.lblLPDistributor.Name = "lblLPDistributor"
        Me.lblLPDistributor.Size = New System.Drawing.Size(57, 13)
        Me.lblLPDistributor.TabIndex = 17
        Me.lblLPDistributor.Text = "Distributor:"
        '
        'lblLPCatalogNr
        '
        Me.lblLPCatalogNr.AutoSize = True
        Me.lblLPCatalogNr.Location = New System.Drawing.Point(10, 210)
        Me.lblLPCatalogNr.Name = "lblLPCatalogNr"
        Me.lblLPCatalogNr.Size = New System.Drawing.Size(117, 13)
        Me.lblLPCatalogNr.TabIndex = 16
        Me.lblLPCatalogNr.Text = "Catalog/Stock number:"
        '
        'lblLPAlbum
        '
        Me.lblLPAlbum.AutoSize = True
        Me.lblLPAlbum.Location = New System.Drawing.Point(10, 110)
        Me.lblLPAlbum.Name = "lblLPAlbum"
        Me.lblLPAlbum.Size = New System.Drawing.Size(39, 13)
        Me.lblLPAlbum.TabIndex = 15
        Me.lblLPAlbum.Text = "Album:"
        '
        'lblLPArtist
        '
        Me.lblLPArtist.AutoSize = True
        Me.lblLPArtist.Location = New System.Drawing.Point(10, 60)
        Me.lblLPArtist.Name = "lblLPArtist"
        Me.lblLPArtist.Size = New System.Drawing.Size(33, 13)
        Me.lblLPArtist.TabIndex = 13
        Me.lblLPArtist.Text = "Artist:"
        '
        'cbLPYear
        '
        Me.cbLPYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLPYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLPYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLPYear.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPYear.FormattingEnabled = True
        Me.cbLPYear.Location = New System.Drawing.Point(345, 130)
        Me.cbLPYear.Name = "cbLPYear"
        Me.cbLPYear.Size = New System.Drawing.Size(85, 21)
        Me.cbLPYear.TabIndex = 9
        '
        'cbLPLPQty
        '
        Me.cbLPLPQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPLPQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLPLPQty.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPLPQty.FormattingEnabled = True
        Me.cbLPLPQty.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cbLPLPQty.Location = New System.Drawing.Point(250, 130)
        Me.cbLPLPQty.Name = "cbLPLPQty"
        Me.cbLPLPQty.Size = New System.Drawing.Size(85, 21)
        Me.cbLPLPQty.TabIndex = 8
        '
        'cbLPGenre
        '
        Me.cbLPGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLPGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLPGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPGenre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLPGenre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPGenre.FormattingEnabled = True
        Me.cbLPGenre.Location = New System.Drawing.Point(250, 80)
        Me.cbLPGenre.Name = "cbLPGenre"
        Me.cbLPGenre.Size = New System.Drawing.Size(180, 21)
        Me.cbLPGenre.TabIndex = 6
        '
        'cbLPDistributor
        '
        Me.cbLPDistributor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbLPDistributor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbLPDistributor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLPDistributor.DropDownWidth = 250
        Me.cbLPDistributor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLPDistributor.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbLPDistributor.FormattingEnabled = True
        Me.cbLPDistributor.Location = New System.Drawing.Point(10, 280)
        Me.cbLPDistributor.Name = "cbLPDistributor"
        Me.cbLPDistributor.Size = New System.Drawing.Size(180, 21)
        Me.cbLPDistributor.TabIndex = 4
        '
        'txtLPCatalogNr
        '
        Me.txtLPCatalogNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLPCatalogNr.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtLPCatalogNr.Location = New System.Drawing.Point(10, 230)
        Me.txtLPCatalogNr.Name = "txtLPCatalogNr"
        Me.txtLPCatalogNr.Size = New System.Drawing.Size(210, 21)
        Me.txtLPCatalogNr.TabIndex = 3
        '
        'txtLPAlbum
        '
        Me.txtLPAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLPAlbum.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtLPAlbum.Location = New System.Drawing.Point(10, 130)
        Me.txtLPAlbum.Name = "txtLPAlbum"
        Me.txtLPAlbum.Size = New System.Drawing.Size(210, 21)
        Me.txtLPAlbum.TabIndex = 1
        '
        'txtLPArtist
        '
        Me.txtLPArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLPArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtLPArtist.Location = New System.Drawing.Point(10, 80)
        Me.txtLPArtist.Name = "txtLPArtist"
        Me.txtLPArtist.Size = New System.Drawing.Size(210, 21)
        Me.txtLPArtist.TabIndex = 0
        '
        'tpCassAudOri
        '
        Me.tpCassAudOri.Controls.Add(Me.btnAudCasCompList)
        Me.tpCassAudOri.Controls.Add(Me.checkCTCompilation)
        Me.tpCassAudOri.Controls.Add(Me.btnAuCassGenreLookup)
        Me.tpCassAudOri.Controls.Add(Me.cbCassAuOrCountry)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrCountry)
        Me.tpCassAudOri.Controls.Add(Me.txtCassAuOrComposer)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrComposer)
        Me.tpCassAudOri.Controls.Add(Me.btnAudCasReset)
        Me.tpCassAudOri.Controls.Add(Me.btnAuCassNewGenre)
        Me.tpCassAudOri.Controls.Add(Me.btnAudCasCDCheck)
        Me.tpCassAudOri.Controls.Add(Me.cbCassAuOrQty)
        Me.tpCassAudOri.Controls.Add(Me.pbDBManCassAuOr)
        Me.tpCassAudOri.Controls.Add(Me.checkCassAuOrDiscStatus)
        Me.tpCassAudOri.Controls.Add(Me.cbCassAuOrYear)
        Me.tpCassAudOri.Controls.Add(Me.cbCassAuOrGenre)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrQty)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrYear)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrGenre)
        Me.tpCassAudOri.Controls.Add(Me.txtCassAuOrAlbum)
        Me.tpCassAudOri.Controls.Add(Me.txtCassAuOrArtist)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrAlbum)
        Me.tpCassAudOri.Controls.Add(Me.lblCassAuOrArtist)
        Me.tpCassAudOri.Controls.Add(Me.lblDBManCasAudOrMain)
        Me.tpCassAudOri.Location = New System.Drawing.Point(4, 22)
        Me.tpCassAudOri.Name = "tpCassAudOri"
        Me.tpCassAudOri.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCassAudOri.Size = New System.Drawing.Size(522, 424)
        Me.tpCassAudOri.TabIndex = 6
        Me.tpCassAudOri.Text = "Audio Cassette"
        Me.tpCassAudOri.UseVisualStyleBackColor = True
        '
        'checkCTCompilation
        '
        Me.checkCTCompilation.AutoSize = True
        Me.checkCTCompilation.Location = New System.Drawing.Point(10, 395)
        Me.checkCTCompilation.Name = "checkCTCompilation"
        Me.checkCTCompilation.Size = New System.Drawing.Size(188, 17)
        Me.checkCTCompilation.TabIndex = 17
        Me.checkCTCompilation.Text = "This is a various artists compilation"
        Me.checkCTCompilation.UseVisualStyleBackColor = True
        '
        'btnAuCassGenreLookup
        '
        Me.btnAuCassGenreLookup.Image = My.Resources.Resources.websearch
        Me.btnAuCassGenreLookup.Location = New System.Drawing.Point(465, 78)
        Me.btnAuCassGenreLookup.Name = "btnAuCassGenreLookup"
        Me.btnAuCassGenreLookup.Size = New System.Drawing.Size(25, 25)
        Me.btnAuCassGenreLookup.TabIndex = 16
        Me.btnAuCassGenreLookup.UseVisualStyleBackColor = True
        '
        'cbCassAuOrCountry
        '
        Me.cbCassAuOrCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassAuOrCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassAuOrCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassAuOrCountry.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassAuOrCountry.FormattingEnabled = True
        Me.cbCassAuOrCountry.Location = New System.Drawing.Point(250, 180)
        Me.cbCassAuOrCountry.Name = "cbCassAuOrCountry"
        Me.cbCassAuOrCountry.Size = New System.Drawing.Size(180, 21)
        Me.cbCassAuOrCountry.TabIndex = 7
        '
        'lblCassAuOrCountry
        '
        Me.lblCassAuOrCountry.AutoSize = True
        Me.lblCassAuOrCountry.Location = New System.Drawing.Point(250, 160)
        Me.lblCassAuOrCountry.Name = "lblCassAuOrCountry"
        Me.lblCassAuOrCountry.Size = New System.Drawing.Size(46, 13)
        Me.lblCassAuOrCountry.TabIndex = 15
        Me.lblCassAuOrCountry.Text = "Country:"
        '
        'txtCassAuOrComposer
        '
        Me.txtCassAuOrComposer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassAuOrComposer.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassAuOrComposer.Location = New System.Drawing.Point(10, 180)
        Me.txtCassAuOrComposer.Name = "txtCassAuOrComposer"
        Me.txtCassAuOrComposer.Size = New System.Drawing.Size(210, 21)
        Me.txtCassAuOrComposer.TabIndex = 2
        '
        'lblCassAuOrComposer
        '
        Me.lblCassAuOrComposer.AutoSize = True
        Me.lblCassAuOrComposer.Location = New System.Drawing.Point(10, 160)
        Me.lblCassAuOrComposer.Name = "lblCassAuOrComposer"
        Me.lblCassAuOrComposer.Size = New System.Drawing.Size(57, 13)
        Me.lblCassAuOrComposer.TabIndex = 13
        Me.lblCassAuOrComposer.Text = "Composer:"
        '
        'btnAudCasReset
        '
        Me.btnAudCasReset.Location = New System.Drawing.Point(435, 390)
        Me.btnAudCasReset.Name = "btnAudCasReset"
        Me.btnAudCasReset.Size = New System.Drawing.Size(75, 23)
        Me.btnAudCasReset.TabIndex = 10
        Me.btnAudCasReset.Text = "Reset"
        Me.btnAudCasReset.UseVisualStyleBackColor = True
        '
        'btnAuCassNewGenre
        '
        Me.btnAuCassNewGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAuCassNewGenre.Image = My.Resources.Resources.add_new_16
        Me.btnAuCassNewGenre.Location = New System.Drawing.Point(435, 78)
        Me.btnAuCassNewGenre.Name = "btnAuCassNewGenre"
        Me.btnAuCassNewGenre.Size = New System.Drawing.Size(25, 25)
        Me.btnAuCassNewGenre.TabIndex = 4
        Me.btnAuCassNewGenre.UseVisualStyleBackColor = True
        '
        'btnAudCasCDCheck
        '
        Me.btnAudCasCDCheck.Location = New System.Drawing.Point(250, 230)
        Me.btnAudCasCDCheck.Name = "btnAudCasCDCheck"
        Me.btnAudCasCDCheck.Size = New System.Drawing.Size(260, 23)
        Me.btnAudCasCDCheck.TabIndex = 9
        Me.btnAudCasCDCheck.Text = "Check for CD version..."
        Me.btnAudCasCDCheck.UseVisualStyleBackColor = True
        '
        'cbCassAuOrQty
        '
        Me.cbCassAuOrQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassAuOrQty.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassAuOrQty.FormattingEnabled = True
        Me.cbCassAuOrQty.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cbCassAuOrQty.Location = New System.Drawing.Point(250, 130)
        Me.cbCassAuOrQty.Name = "cbCassAuOrQty"
        Me.cbCassAuOrQty.Size = New System.Drawing.Size(85, 21)
        Me.cbCassAuOrQty.TabIndex = 5
        '
        'pbDBManCassAuOr
        '
        Me.pbDBManCassAuOr.BackgroundImage = My.Resources.Resources.cassette_audio_32
        Me.pbDBManCassAuOr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManCassAuOr.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManCassAuOr.Name = "pbDBManCassAuOr"
        Me.pbDBManCassAuOr.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManCassAuOr.TabIndex = 12
        Me.pbDBManCassAuOr.TabStop = False
        '
        'checkCassAuOrDiscStatus
        '
        Me.checkCassAuOrDiscStatus.AutoSize = True
        Me.checkCassAuOrDiscStatus.Location = New System.Drawing.Point(250, 210)
        Me.checkCassAuOrDiscStatus.Name = "checkCassAuOrDiscStatus"
        Me.checkCassAuOrDiscStatus.Size = New System.Drawing.Size(139, 17)
        Me.checkCassAuOrDiscStatus.TabIndex = 8
        Me.checkCassAuOrDiscStatus.Text = "I have this album on CD"
        Me.checkCassAuOrDiscStatus.UseVisualStyleBackColor = True
        '
        'cbCassAuOrYear
        '
        Me.cbCassAuOrYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassAuOrYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassAuOrYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassAuOrYear.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassAuOrYear.FormattingEnabled = True
        Me.cbCassAuOrYear.Location = New System.Drawing.Point(345, 130)
        Me.cbCassAuOrYear.Name = "cbCassAuOrYear"
        Me.cbCassAuOrYear.Size = New System.Drawing.Size(85, 21)
        Me.cbCassAuOrYear.TabIndex = 6
        '
        'cbCassAuOrGenre
        '
        Me.cbCassAuOrGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassAuOrGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassAuOrGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassAuOrGenre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassAuOrGenre.FormattingEnabled = True
        Me.cbCassAuOrGenre.Location = New System.Drawing.Point(250, 80)
        Me.cbCassAuOrGenre.Name = "cbCassAuOrGenre"
        Me.cbCassAuOrGenre.Size = New System.Drawing.Size(180, 21)
        Me.cbCassAuOrGenre.TabIndex = 3
        '
        'lblCassAuOrQty
        '
        Me.lblCassAuOrQty.AutoSize = True
        Me.lblCassAuOrQty.Location = New System.Drawing.Point(250, 110)
        Me.lblCassAuOrQty.Name = "lblCassAuOrQty"
        Me.lblCassAuOrQty.Size = New System.Drawing.Size(65, 13)
        Me.lblCassAuOrQty.TabIndex = 3
        Me.lblCassAuOrQty.Text = "Tape count:"
        '
        'lblCassAuOrYear
        '
        Me.lblCassAuOrYear.AutoSize = True
        Me.lblCassAuOrYear.Location = New System.Drawing.Point(345, 110)
        Me.lblCassAuOrYear.Name = "lblCassAuOrYear"
        Me.lblCassAuOrYear.Size = New System.Drawing.Size(72, 13)
        Me.lblCassAuOrYear.TabIndex = 3
        Me.lblCassAuOrYear.Text = "Release year:"
        '
        'lblCassAuOrGenre
        '
        Me.lblCassAuOrGenre.AutoSize = True
        Me.lblCassAuOrGenre.Location = New System.Drawing.Point(250, 60)
        Me.lblCassAuOrGenre.Name = "lblCassAuOrGenre"
        Me.lblCassAuOrGenre.Size = New System.Drawing.Size(39, 13)
        Me.lblCassAuOrGenre.TabIndex = 3
        Me.lblCassAuOrGenre.Text = "Genre:"
        '
        'txtCassAuOrAlbum
        '
        Me.txtCassAuOrAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassAuOrAlbum.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassAuOrAlbum.Location = New System.Drawing.Point(10, 130)
        Me.txtCassAuOrAlbum.Name = "txtCassAuOrAlbum"
        Me.txtCassAuOrAlbum.Size = New System.Drawing.Size(210, 21)
        Me.txtCassAuOrAlbum.TabIndex = 1
        '
        'txtCassAuOrArtist
        '
        Me.txtCassAuOrArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassAuOrArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassAuOrArtist.Location = New System.Drawing.Point(10, 80)
        Me.txtCassAuOrArtist.Name = "txtCassAuOrArtist"
        Me.txtCassAuOrArtist.Size = New System.Drawing.Size(210, 21)
        Me.txtCassAuOrArtist.TabIndex = 0
        '
        'lblCassAuOrAlbum
        '
        Me.lblCassAuOrAlbum.AutoSize = True
        Me.lblCassAuOrAlbum.Location = New System.Drawing.Point(10, 110)
        Me.lblCassAuOrAlbum.Name = "lblCassAuOrAlbum"
        Me.lblCassAuOrAlbum.Size = New System.Drawing.Size(39, 13)
        Me.lblCassAuOrAlbum.TabIndex = 6
        Me.lblCassAuOrAlbum.Text = "Album:"
        '
        'lblCassAuOrArtist
        '
        Me.lblCassAuOrArtist.AutoSize = True
        Me.lblCassAuOrArtist.Location = New System.Drawing.Point(10, 60)
        Me.lblCassAuOrArtist.Name = "lblCassAuOrArtist"
        Me.lblCassAuOrArtist.Size = New System.Drawing.Size(33, 13)
        Me.lblCassAuOrArtist.TabIndex = 4
        Me.lblCassAuOrArtist.Text = "Artist:"
        '
        'lblDBManCasAudOrMain
        '
        Me.lblDBManCasAudOrMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManCasAudOrMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManCasAudOrMain.Name = "lblDBManCasAudOrMain"
        Me.lblDBManCasAudOrMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManCasAudOrMain.TabIndex = 3
        Me.lblDBManCasAudOrMain.Text = "Create and manage an index of all original audio cassettes in your collection."
        '
        'tpCassVidOri
        '
        Me.tpCassVidOri.Controls.Add(Me.btnViCassRatingSettings)
        Me.tpCassVidOri.Controls.Add(Me.btnViCassNewLabel)
        Me.tpCassVidOri.Controls.Add(Me.cbCassViOrLabel)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrLabel)
        Me.tpCassVidOri.Controls.Add(Me.cbCassViOrCountry)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrCountry)
        Me.tpCassVidOri.Controls.Add(Me.txtCassViOrDirProd)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrDirProd)
        Me.tpCassVidOri.Controls.Add(Me.btnViCassGenreLookup)
        Me.tpCassVidOri.Controls.Add(Me.pbCasVidRatingHelp)
        Me.tpCassVidOri.Controls.Add(Me.btnCasVidOrReview)
        Me.tpCassVidOri.Controls.Add(Me.btnVidCasReset)
        Me.tpCassVidOri.Controls.Add(Me.cbCassViOrRating)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrRating)
        Me.tpCassVidOri.Controls.Add(Me.btnViCassNewGenre)
        Me.tpCassVidOri.Controls.Add(Me.btnVidCasDVDCheck)
        Me.tpCassVidOri.Controls.Add(Me.cbCassViOrQty)
        Me.tpCassVidOri.Controls.Add(Me.pbDBManCassVidOr)
        Me.tpCassVidOri.Controls.Add(Me.checkCassViOrDiscStatus)
        Me.tpCassVidOri.Controls.Add(Me.cbCassViOrYear)
        Me.tpCassVidOri.Controls.Add(Me.cbCassViOrGenre)
        Me.tpCassVidOri.Controls.Add(Me.txtCassViOrDesc)
        Me.tpCassVidOri.Controls.Add(Me.txtCassViOrTitle)
        Me.tpCassVidOri.Controls.Add(Me.txtCassViOrStar)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrQty)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrYear)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrGenre)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrDesc)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrTitle)
        Me.tpCassVidOri.Controls.Add(Me.lblCassViOrStar)
        Me.tpCassVidOri.Controls.Add(Me.lblDBManCasVidOrMain)
        Me.tpCassVidOri.Location = New System.Drawing.Point(4, 22)
        Me.tpCassVidOri.Name = "tpCassVidOri"
        Me.tpCassVidOri.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCassVidOri.Size = New System.Drawing.Size(522, 424)
        Me.tpCassVidOri.TabIndex = 5
        Me.tpCassVidOri.Text = "Video Cassette"
        Me.tpCassVidOri.UseVisualStyleBackColor = True
        '
        'btnViCassRatingSettings
        '
        Me.btnViCassRatingSettings.Image = My.Resources.Resources.settings_16
        Me.btnViCassRatingSettings.Location = New System.Drawing.Point(435, 228)
        Me.btnViCassRatingSettings.Name = "btnViCassRatingSettings"
        Me.btnViCassRatingSettings.Size = New System.Drawing.Size(25, 25)
        Me.btnViCassRatingSettings.TabIndex = 13
        Me.btnViCassRatingSettings.UseVisualStyleBackColor = True
        '
        'btnViCassNewLabel
        '
        Me.btnViCassNewLabel.Image = My.Resources.Resources.add_new_16
        Me.btnViCassNewLabel.Location = New System.Drawing.Point(195, 278)
        Me.btnViCassNewLabel.Name = "btnViCassNewLabel"
        Me.btnViCassNewLabel.Size = New System.Drawing.Size(25, 25)
        Me.btnViCassNewLabel.TabIndex = 5
        Me.btnViCassNewLabel.UseVisualStyleBackColor = True
        '
        'cbCassViOrLabel
        '
        Me.cbCassViOrLabel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassViOrLabel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassViOrLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassViOrLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCassViOrLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassViOrLabel.FormattingEnabled = True
        Me.cbCassViOrLabel.Location = New System.Drawing.Point(10, 280)
        Me.cbCassViOrLabel.Name = "cbCassViOrLabel"
        Me.cbCassViOrLabel.Size = New System.Drawing.Size(180, 21)
        Me.cbCassViOrLabel.TabIndex = 4
        '
        'lblCassViOrLabel
        '
        Me.lblCassViOrLabel.AutoSize = True
        Me.lblCassViOrLabel.Location = New System.Drawing.Point(10, 260)
        Me.lblCassViOrLabel.Name = "lblCassViOrLabel"
        Me.lblCassViOrLabel.Size = New System.Drawing.Size(36, 13)
        Me.lblCassViOrLabel.TabIndex = 21
        Me.lblCassViOrLabel.Text = "Label:"
        '
        'cbCassViOrCountry
        '
        Me.cbCassViOrCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassViOrCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassViOrCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassViOrCountry.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassViOrCountry.FormattingEnabled = True
        Me.cbCassViOrCountry.Location = New System.Drawing.Point(250, 180)
        Me.cbCassViOrCountry.Name = "cbCassViOrCountry"
        Me.cbCassViOrCountry.Size = New System.Drawing.Size(180, 21)
        Me.cbCassViOrCountry.TabIndex = 11
        '
        'lblCassViOrCountry
        '
        Me.lblCassViOrCountry.AutoSize = True
        Me.lblCassViOrCountry.Location = New System.Drawing.Point(250, 160)
        Me.lblCassViOrCountry.Name = "lblCassViOrCountry"
        Me.lblCassViOrCountry.Size = New System.Drawing.Size(46, 13)
        Me.lblCassViOrCountry.TabIndex = 20
        Me.lblCassViOrCountry.Text = "Country:"
        '
        'txtCassViOrDirProd
        '
        Me.txtCassViOrDirProd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassViOrDirProd.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassViOrDirProd.Location = New System.Drawing.Point(10, 180)
        Me.txtCassViOrDirProd.Name = "txtCassViOrDirProd"
        Me.txtCassViOrDirProd.Size = New System.Drawing.Size(210, 21)
        Me.txtCassViOrDirProd.TabIndex = 2
        '
        'lblCassViOrDirProd
        '
        Me.lblCassViOrDirProd.AutoSize = True
        Me.lblCassViOrDirProd.Location = New System.Drawing.Point(10, 160)
        Me.lblCassViOrDirProd.Name = "lblCassViOrDirProd"
        Me.lblCassViOrDirProd.Size = New System.Drawing.Size(95, 13)
        Me.lblCassViOrDirProd.TabIndex = 18
        Me.lblCassViOrDirProd.Text = "Director/Producer:"
        '
        'btnViCassGenreLookup
        '
        Me.btnViCassGenreLookup.Image = My.Resources.Resources.websearch
        Me.btnViCassGenreLookup.Location = New System.Drawing.Point(465, 78)
        Me.btnViCassGenreLookup.Name = "btnViCassGenreLookup"
        Me.btnViCassGenreLookup.Size = New System.Drawing.Size(25, 25)
        Me.btnViCassGenreLookup.TabIndex = 8
        Me.btnViCassGenreLookup.UseVisualStyleBackColor = True
        '
        'pbCasVidRatingHelp
        '
        Me.pbCasVidRatingHelp.BackgroundImage = My.Resources.Resources.about_this_16
        Me.pbCasVidRatingHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCasVidRatingHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCasVidRatingHelp.Location = New System.Drawing.Point(410, 206)
        Me.pbCasVidRatingHelp.Name = "pbCasVidRatingHelp"
        Me.pbCasVidRatingHelp.Size = New System.Drawing.Size(20, 20)
        Me.pbCasVidRatingHelp.TabIndex = 16
        Me.pbCasVidRatingHelp.TabStop = False
        '
        'btnCasVidOrReview
        '
        Me.btnCasVidOrReview.Enabled = False
        Me.btnCasVidOrReview.Location = New System.Drawing.Point(354, 390)
        Me.btnCasVidOrReview.Name = "btnCasVidOrReview"
        Me.btnCasVidOrReview.Size = New System.Drawing.Size(75, 23)
        Me.btnCasVidOrReview.TabIndex = 16
        Me.btnCasVidOrReview.Text = "Review"
        Me.btnCasVidOrReview.UseVisualStyleBackColor = True
        '
        'btnVidCasReset
        '
        Me.btnVidCasReset.Location = New System.Drawing.Point(435, 390)
        Me.btnVidCasReset.Name = "btnVidCasReset"
        Me.btnVidCasReset.Size = New System.Drawing.Size(75, 23)
        Me.btnVidCasReset.TabIndex = 17
        Me.btnVidCasReset.Text = "Reset"
        Me.btnVidCasReset.UseVisualStyleBackColor = True
        '
        'cbCassViOrRating
        '
        Me.cbCassViOrRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassViOrRating.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassViOrRating.FormattingEnabled = True
        Me.cbCassViOrRating.Location = New System.Drawing.Point(250, 230)
        Me.cbCassViOrRating.Name = "cbCassViOrRating"
        Me.cbCassViOrRating.Size = New System.Drawing.Size(180, 21)
        Me.cbCassViOrRating.TabIndex = 12
        '
        'lblCassViOrRating
        '
        Me.lblCassViOrRating.AutoSize = True
        Me.lblCassViOrRating.Location = New System.Drawing.Point(250, 210)
        Me.lblCassViOrRating.Name = "lblCassViOrRating"
        Me.lblCassViOrRating.Size = New System.Drawing.Size(117, 13)
        Me.lblCassViOrRating.TabIndex = 15
        Me.lblCassViOrRating.Text = "Film rating/Certification:"
        '
        'btnViCassNewGenre
        '
        Me.btnViCassNewGenre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnViCassNewGenre.Image = My.Resources.Resources.add_new_16
        Me.btnViCassNewGenre.Location = New System.Drawing.Point(435, 78)
        Me.btnViCassNewGenre.Name = "btnViCassNewGenre"
        Me.btnViCassNewGenre.Size = New System.Drawing.Size(25, 25)
        Me.btnViCassNewGenre.TabIndex = 7
        Me.btnViCassNewGenre.UseVisualStyleBackColor = True
        '
        'btnVidCasDVDCheck
        '
        Me.btnVidCasDVDCheck.Location = New System.Drawing.Point(250, 280)
        Me.btnVidCasDVDCheck.Name = "btnVidCasDVDCheck"
        Me.btnVidCasDVDCheck.Size = New System.Drawing.Size(260, 23)
        Me.btnVidCasDVDCheck.TabIndex = 15
        Me.btnVidCasDVDCheck.Text = "Check for Video Disc version..."
        Me.btnVidCasDVDCheck.UseVisualStyleBackColor = True
        '
        'cbCassViOrQty
        '
        Me.cbCassViOrQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassViOrQty.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassViOrQty.FormattingEnabled = True
        Me.cbCassViOrQty.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cbCassViOrQty.Location = New System.Drawing.Point(250, 130)
        Me.cbCassViOrQty.Name = "cbCassViOrQty"
        Me.cbCassViOrQty.Size = New System.Drawing.Size(85, 21)
        Me.cbCassViOrQty.TabIndex = 9
        '
        'pbDBManCassVidOr
        '
        Me.pbDBManCassVidOr.BackgroundImage = My.Resources.Resources.cassette_video_32
        Me.pbDBManCassVidOr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManCassVidOr.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManCassVidOr.Name = "pbDBManCassVidOr"
        Me.pbDBManCassVidOr.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManCassVidOr.TabIndex = 12
        Me.pbDBManCassVidOr.TabStop = False
        '
        'checkCassViOrDiscStatus
        '
        Me.checkCassViOrDiscStatus.AutoSize = True
        Me.checkCassViOrDiscStatus.Location = New System.Drawing.Point(250, 260)
        Me.checkCassViOrDiscStatus.Name = "checkCassViOrDiscStatus"
        Me.checkCassViOrDiscStatus.Size = New System.Drawing.Size(168, 17)
        Me.checkCassViOrDiscStatus.TabIndex = 14
        Me.checkCassViOrDiscStatus.Text = "I have this tape on Video Disc"
        Me.checkCassViOrDiscStatus.UseVisualStyleBackColor = True
        '
        'cbCassViOrYear
        '
        Me.cbCassViOrYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassViOrYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassViOrYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassViOrYear.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassViOrYear.FormattingEnabled = True
        Me.cbCassViOrYear.Location = New System.Drawing.Point(345, 130)
        Me.cbCassViOrYear.Name = "cbCassViOrYear"
        Me.cbCassViOrYear.Size = New System.Drawing.Size(85, 21)
        Me.cbCassViOrYear.TabIndex = 10
        '
        'cbCassViOrGenre
        '
        Me.cbCassViOrGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbCassViOrGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbCassViOrGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassViOrGenre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCassViOrGenre.FormattingEnabled = True
        Me.cbCassViOrGenre.Location = New System.Drawing.Point(250, 80)
        Me.cbCassViOrGenre.Name = "cbCassViOrGenre"
        Me.cbCassViOrGenre.Size = New System.Drawing.Size(180, 21)
        Me.cbCassViOrGenre.TabIndex = 6
        '
        'txtCassViOrDesc
        '
        Me.txtCassViOrDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassViOrDesc.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassViOrDesc.Location = New System.Drawing.Point(10, 230)
        Me.txtCassViOrDesc.Multiline = True
        Me.txtCassViOrDesc.Name = "txtCassViOrDesc"
        Me.txtCassViOrDesc.Size = New System.Drawing.Size(210, 21)
        Me.txtCassViOrDesc.TabIndex = 3
        '
        'txtCassViOrTitle
        '
        Me.txtCassViOrTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassViOrTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassViOrTitle.Location = New System.Drawing.Point(10, 130)
        Me.txtCassViOrTitle.Name = "txtCassViOrTitle"
        Me.txtCassViOrTitle.Size = New System.Drawing.Size(210, 21)
        Me.txtCassViOrTitle.TabIndex = 1
        '
        'txtCassViOrStar
        '
        Me.txtCassViOrStar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassViOrStar.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassViOrStar.Location = New System.Drawing.Point(10, 80)
        Me.txtCassViOrStar.Name = "txtCassViOrStar"
        Me.txtCassViOrStar.Size = New System.Drawing.Size(210, 21)
        Me.txtCassViOrStar.TabIndex = 0
        '
        'lblCassViOrQty
        '
        Me.lblCassViOrQty.AutoSize = True
        Me.lblCassViOrQty.Location = New System.Drawing.Point(250, 110)
        Me.lblCassViOrQty.Name = "lblCassViOrQty"
        Me.lblCassViOrQty.Size = New System.Drawing.Size(65, 13)
        Me.lblCassViOrQty.TabIndex = 6
        Me.lblCassViOrQty.Text = "Tape count:"
        '
        'lblCassViOrYear
        '
        Me.lblCassViOrYear.AutoSize = True
        Me.lblCassViOrYear.Location = New System.Drawing.Point(345, 110)
        Me.lblCassViOrYear.Name = "lblCassViOrYear"
        Me.lblCassViOrYear.Size = New System.Drawing.Size(72, 13)
        Me.lblCassViOrYear.TabIndex = 6
        Me.lblCassViOrYear.Text = "Release year:"
        '
        'lblCassViOrGenre
        '
        Me.lblCassViOrGenre.AutoSize = True
        Me.lblCassViOrGenre.Location = New System.Drawing.Point(250, 60)
        Me.lblCassViOrGenre.Name = "lblCassViOrGenre"
        Me.lblCassViOrGenre.Size = New System.Drawing.Size(39, 13)
        Me.lblCassViOrGenre.TabIndex = 6
        Me.lblCassViOrGenre.Text = "Genre:"
        '
        'lblCassViOrDesc
        '
        Me.lblCassViOrDesc.AutoSize = True
        Me.lblCassViOrDesc.Location = New System.Drawing.Point(10, 210)
        Me.lblCassViOrDesc.Name = "lblCassViOrDesc"
        Me.lblCassViOrDesc.Size = New System.Drawing.Size(115, 13)
        Me.lblCassViOrDesc.TabIndex = 6
        Me.lblCassViOrDesc.Text = "Description/Distributor:"
        '
        'lblCassViOrTitle
        '
        Me.lblCassViOrTitle.AutoSize = True
        Me.lblCassViOrTitle.Location = New System.Drawing.Point(10, 110)
        Me.lblCassViOrTitle.Name = "lblCassViOrTitle"
        Me.lblCassViOrTitle.Size = New System.Drawing.Size(136, 13)
        Me.lblCassViOrTitle.TabIndex = 6
        Me.lblCassViOrTitle.Text = "Production title (Film name):"
        '
        'lblCassViOrStar
        '
        Me.lblCassViOrStar.AutoSize = True
        Me.lblCassViOrStar.Location = New System.Drawing.Point(10, 60)
        Me.lblCassViOrStar.Name = "lblCassViOrStar"
        Me.lblCassViOrStar.Size = New System.Drawing.Size(46, 13)
        Me.lblCassViOrStar.TabIndex = 6
        Me.lblCassViOrStar.Text = "Starring:"
        '
        'lblDBManCasVidOrMain
        '
        Me.lblDBManCasVidOrMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManCasVidOrMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManCasVidOrMain.Name = "lblDBManCasVidOrMain"
        Me.lblDBManCasVidOrMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManCasVidOrMain.TabIndex = 5
        Me.lblDBManCasVidOrMain.Text = "Create and manage an index of all original video cassettes in your collection."
        '
        'tpWishlist
        '
        Me.tpWishlist.Controls.Add(Me.lblWLMedia)
        Me.tpWishlist.Controls.Add(Me.btnWLNewList)
        Me.tpWishlist.Controls.Add(Me.cbWLList)
        Me.tpWishlist.Controls.Add(Me.lblWLList)
        Me.tpWishlist.Controls.Add(Me.txtWLAlbum)
        Me.tpWishlist.Controls.Add(Me.txtWLTitle)
        Me.tpWishlist.Controls.Add(Me.txtWLArtist)
        Me.tpWishlist.Controls.Add(Me.lblWLAlbum)
        Me.tpWishlist.Controls.Add(Me.lblWLTitle)
        Me.tpWishlist.Controls.Add(Me.lblWLArtist)
        Me.tpWishlist.Controls.Add(Me.pbDBManWishlists)
        Me.tpWishlist.Controls.Add(Me.lblDBManWishlistMain)
        Me.tpWishlist.Location = New System.Drawing.Point(4, 22)
        Me.tpWishlist.Name = "tpWishlist"
        Me.tpWishlist.Padding = New System.Windows.Forms.Padding(3)
        Me.tpWishlist.Size = New System.Drawing.Size(522, 424)
        Me.tpWishlist.TabIndex = 7
        Me.tpWishlist.Text = "Wishlists"
        Me.tpWishlist.UseVisualStyleBackColor = True
        '
        'lblWLMedia
        '
        Me.lblWLMedia.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblWLMedia.Location = New System.Drawing.Point(127, 231)
        Me.lblWLMedia.Name = "lblWLMedia"
        Me.lblWLMedia.Size = New System.Drawing.Size(63, 13)
        Me.lblWLMedia.TabIndex = 22
        Me.lblWLMedia.Text = "Media type"
        Me.lblWLMedia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnWLNewList
        '
        Me.btnWLNewList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnWLNewList.Image = My.Resources.Resources.add_new_16
        Me.btnWLNewList.Location = New System.Drawing.Point(196, 248)
        Me.btnWLNewList.Name = "btnWLNewList"
        Me.btnWLNewList.Size = New System.Drawing.Size(25, 25)
        Me.btnWLNewList.TabIndex = 4
        Me.btnWLNewList.UseVisualStyleBackColor = True
        '
        'cbWLList
        '
        Me.cbWLList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbWLList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbWLList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWLList.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbWLList.FormattingEnabled = True
        Me.cbWLList.Location = New System.Drawing.Point(10, 251)
        Me.cbWLList.Name = "cbWLList"
        Me.cbWLList.Size = New System.Drawing.Size(180, 21)
        Me.cbWLList.TabIndex = 3
        '
        'lblWLList
        '
        Me.lblWLList.AutoSize = True
        Me.lblWLList.Location = New System.Drawing.Point(10, 231)
        Me.lblWLList.Name = "lblWLList"
        Me.lblWLList.Size = New System.Drawing.Size(75, 13)
        Me.lblWLList.TabIndex = 21
        Me.lblWLList.Text = "Wishlist name:"
        '
        'txtWLAlbum
        '
        Me.txtWLAlbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWLAlbum.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtWLAlbum.Location = New System.Drawing.Point(10, 180)
        Me.txtWLAlbum.Multiline = True
        Me.txtWLAlbum.Name = "txtWLAlbum"
        Me.txtWLAlbum.Size = New System.Drawing.Size(210, 42)
        Me.txtWLAlbum.TabIndex = 2
        '
        'txtWLTitle
        '
        Me.txtWLTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWLTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtWLTitle.Location = New System.Drawing.Point(10, 130)
        Me.txtWLTitle.Name = "txtWLTitle"
        Me.txtWLTitle.Size = New System.Drawing.Size(210, 21)
        Me.txtWLTitle.TabIndex = 1
        '
        'txtWLArtist
        '
        Me.txtWLArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWLArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtWLArtist.Location = New System.Drawing.Point(10, 80)
        Me.txtWLArtist.Name = "txtWLArtist"
        Me.txtWLArtist.Size = New System.Drawing.Size(210, 21)
        Me.txtWLArtist.TabIndex = 0
        '
        'lblWLAlbum
        '
        Me.lblWLAlbum.AutoSize = True
        Me.lblWLAlbum.Location = New System.Drawing.Point(10, 160)
        Me.lblWLAlbum.Name = "lblWLAlbum"
        Me.lblWLAlbum.Size = New System.Drawing.Size(108, 13)
        Me.lblWLAlbum.TabIndex = 16
        Me.lblWLAlbum.Text = "Album info/Comment:"
        '
        'lblWLTitle
        '
        Me.lblWLTitle.AutoSize = True
        Me.lblWLTitle.Location = New System.Drawing.Point(10, 110)
        Me.lblWLTitle.Name = "lblWLTitle"
        Me.lblWLTitle.Size = New System.Drawing.Size(30, 13)
        Me.lblWLTitle.TabIndex = 15
        Me.lblWLTitle.Text = "Title:"
        '
        'lblWLArtist
        '
        Me.lblWLArtist.AutoSize = True
        Me.lblWLArtist.Location = New System.Drawing.Point(10, 60)
        Me.lblWLArtist.Name = "lblWLArtist"
        Me.lblWLArtist.Size = New System.Drawing.Size(57, 13)
        Me.lblWLArtist.TabIndex = 17
        Me.lblWLArtist.Text = "Artist/Star:"
        '
        'pbDBManWishlists
        '
        Me.pbDBManWishlists.BackgroundImage = My.Resources.Resources.wishlist_32
        Me.pbDBManWishlists.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManWishlists.Location = New System.Drawing.Point(10, 5)
        Me.pbDBManWishlists.Name = "pbDBManWishlists"
        Me.pbDBManWishlists.Size = New System.Drawing.Size(40, 40)
        Me.pbDBManWishlists.TabIndex = 14
        Me.pbDBManWishlists.TabStop = False
        '
        'lblDBManWishlistMain
        '
        Me.lblDBManWishlistMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManWishlistMain.Location = New System.Drawing.Point(50, 5)
        Me.lblDBManWishlistMain.Name = "lblDBManWishlistMain"
        Me.lblDBManWishlistMain.Size = New System.Drawing.Size(460, 40)
        Me.lblDBManWishlistMain.TabIndex = 13
        Me.lblDBManWishlistMain.Text = "Create wishlists for those songs and movies you wish to add to your collection."
        '
        'lblDBManImageDescr
        '
        Me.lblDBManImageDescr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDBManImageDescr.Location = New System.Drawing.Point(10, 20)
        Me.lblDBManImageDescr.Name = "lblDBManImageDescr"
        Me.lblDBManImageDescr.Size = New System.Drawing.Size(170, 20)
        Me.lblDBManImageDescr.TabIndex = 1
        Me.lblDBManImageDescr.Text = "Add a cover art image for this item."
        '
        'btnDBManGetImage
        '
        Me.btnDBManGetImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDBManGetImage.Image = My.Resources.Resources.image_get_16
        Me.btnDBManGetImage.Location = New System.Drawing.Point(10, 130)
        Me.btnDBManGetImage.Name = "btnDBManGetImage"
        Me.btnDBManGetImage.Size = New System.Drawing.Size(140, 30)
        Me.btnDBManGetImage.TabIndex = 2
        Me.btnDBManGetImage.Text = "Browse for image..."
        Me.btnDBManGetImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDBManGetImage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDBManGetImage.UseVisualStyleBackColor = True
        '
        'gbDBManagerImage
        '
        Me.gbDBManagerImage.Controls.Add(Me.lblDBManImageRetain)
        Me.gbDBManagerImage.Controls.Add(Me.pbDBManEnlarge)
        Me.gbDBManagerImage.Controls.Add(Me.lblDBManPicPath)
        Me.gbDBManagerImage.Controls.Add(Me.lblDBManPicPathDesc)
        Me.gbDBManagerImage.Controls.Add(Me.checkDBManagerRetainImage)
        Me.gbDBManagerImage.Controls.Add(Me.lblDBManImageDescr)
        Me.gbDBManagerImage.Controls.Add(Me.btnDBManRemImage)
        Me.gbDBManagerImage.Controls.Add(Me.btnDBManGetImage)
        Me.gbDBManagerImage.Controls.Add(Me.pbDBManager)
        Me.gbDBManagerImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDBManagerImage.Location = New System.Drawing.Point(544, 8)
        Me.gbDBManagerImage.Name = "gbDBManagerImage"
        Me.gbDBManagerImage.Size = New System.Drawing.Size(190, 450)
        Me.gbDBManagerImage.TabIndex = 1
        Me.gbDBManagerImage.TabStop = False
        Me.gbDBManagerImage.Text = "Cover Art Image"
        '
        'lblDBManImageRetain
        '
        Me.lblDBManImageRetain.Location = New System.Drawing.Point(10, 50)
        Me.lblDBManImageRetain.Name = "lblDBManImageRetain"
        Me.lblDBManImageRetain.Size = New System.Drawing.Size(170, 40)
        Me.lblDBManImageRetain.TabIndex = 8
        Me.lblDBManImageRetain.Text = "If the selected image will be used for the next new record, check ""Retain image""." & _
            ""
        '
        'pbDBManEnlarge
        '
        Me.pbDBManEnlarge.BackgroundImage = My.Resources.Resources.zoom_in_16
        Me.pbDBManEnlarge.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManEnlarge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbDBManEnlarge.Location = New System.Drawing.Point(150, 215)
        Me.pbDBManEnlarge.Name = "pbDBManEnlarge"
        Me.pbDBManEnlarge.Size = New System.Drawing.Size(25, 25)
        Me.pbDBManEnlarge.TabIndex = 7
        Me.pbDBManEnlarge.TabStop = False
        '
        'lblDBManPicPath
        '
        Me.lblDBManPicPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDBManPicPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBManPicPath.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDBManPicPath.Location = New System.Drawing.Point(10, 390)
        Me.lblDBManPicPath.Name = "lblDBManPicPath"
        Me.lblDBManPicPath.Size = New System.Drawing.Size(170, 50)
        Me.lblDBManPicPath.TabIndex = 6
        Me.lblDBManPicPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDBManPicPathDesc
        '
        Me.lblDBManPicPathDesc.AutoSize = True
        Me.lblDBManPicPathDesc.Location = New System.Drawing.Point(10, 370)
        Me.lblDBManPicPathDesc.Name = "lblDBManPicPathDesc"
        Me.lblDBManPicPathDesc.Size = New System.Drawing.Size(63, 13)
        Me.lblDBManPicPathDesc.TabIndex = 5
        Me.lblDBManPicPathDesc.Text = "Image path:"
        '
        'checkDBManagerRetainImage
        '
        Me.checkDBManagerRetainImage.AutoSize = True
        Me.checkDBManagerRetainImage.Location = New System.Drawing.Point(10, 100)
        Me.checkDBManagerRetainImage.Name = "checkDBManagerRetainImage"
        Me.checkDBManagerRetainImage.Size = New System.Drawing.Size(88, 17)
        Me.checkDBManagerRetainImage.TabIndex = 1
        Me.checkDBManagerRetainImage.Text = "Retain image"
        Me.checkDBManagerRetainImage.UseVisualStyleBackColor = True
        '
        'btnDBManRemImage
        '
        Me.btnDBManRemImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDBManRemImage.Image = My.Resources.Resources.image_rem_16
        Me.btnDBManRemImage.Location = New System.Drawing.Point(10, 165)
        Me.btnDBManRemImage.Name = "btnDBManRemImage"
        Me.btnDBManRemImage.Size = New System.Drawing.Size(140, 30)
        Me.btnDBManRemImage.TabIndex = 3
        Me.btnDBManRemImage.Text = "Remove image"
        Me.btnDBManRemImage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDBManRemImage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDBManRemImage.UseVisualStyleBackColor = True
        '
        'pbDBManager
        '
        Me.pbDBManager.BackColor = System.Drawing.Color.Transparent
        Me.pbDBManager.BackgroundImage = My.Resources.Resources.no_image_72
        Me.pbDBManager.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDBManager.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbDBManager.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbDBManager.Location = New System.Drawing.Point(10, 215)
        Me.pbDBManager.Name = "pbDBManager"
        Me.pbDBManager.Size = New System.Drawing.Size(140, 140)
        Me.pbDBManager.TabIndex = 4
        Me.pbDBManager.TabStop = False
        '
        'btnDBManAdd
        '
        Me.btnDBManAdd.Location = New System.Drawing.Point(8, 465)
        Me.btnDBManAdd.Name = "btnDBManAdd"
        Me.btnDBManAdd.Size = New System.Drawing.Size(100, 23)
        Me.btnDBManAdd.TabIndex = 2
        Me.btnDBManAdd.Text = "&Add record..."
        Me.btnDBManAdd.UseVisualStyleBackColor = True
        '
        'btnDBManUpdate
        '
        Me.btnDBManUpdate.Location = New System.Drawing.Point(114, 465)
        Me.btnDBManUpdate.Name = "btnDBManUpdate"
        Me.btnDBManUpdate.Size = New System.Drawing.Size(100, 23)
        Me.btnDBManUpdate.TabIndex = 3
        Me.btnDBManUpdate.Text = "&Update record..."
        Me.btnDBManUpdate.UseVisualStyleBackColor = True
        '
        'btnDBManClose
        '
        Me.btnDBManClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDBManClose.Location = New System.Drawing.Point(659, 465)
        Me.btnDBManClose.Name = "btnDBManClose"
        Me.btnDBManClose.Size = New System.Drawing.Size(75, 23)
        Me.btnDBManClose.TabIndex = 4
        Me.btnDBManClose.Text = "Close"
        Me.btnDBManClose.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(237, 235)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "Delete"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(156, 235)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Edit..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(75, 235)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 13
        Me.Button6.Text = "New..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'checkCassManViOrDiscStatus
        '
        Me.checkCassManViOrDiscStatus.AutoSize = True
        Me.checkCassManViOrDiscStatus.Location = New System.Drawing.Point(75, 320)
        Me.checkCassManViOrDiscStatus.Name = "checkCassManViOrDiscStatus"
        Me.checkCassManViOrDiscStatus.Size = New System.Drawing.Size(140, 17)
        Me.checkCassManViOrDiscStatus.TabIndex = 11
        Me.checkCassManViOrDiscStatus.Text = "I have this tape on DVD"
        Me.checkCassManViOrDiscStatus.UseVisualStyleBackColor = True
        '
        'cbCassManViOrYear
        '
        Me.cbCassManViOrYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassManViOrYear.FormattingEnabled = True
        Me.cbCassManViOrYear.Location = New System.Drawing.Point(300, 130)
        Me.cbCassManViOrYear.Name = "cbCassManViOrYear"
        Me.cbCassManViOrYear.Size = New System.Drawing.Size(121, 21)
        Me.cbCassManViOrYear.TabIndex = 8
        '
        'cbCassManViOrGenre
        '
        Me.cbCassManViOrGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCassManViOrGenre.FormattingEnabled = True
        Me.cbCassManViOrGenre.Location = New System.Drawing.Point(300, 80)
        Me.cbCassManViOrGenre.Name = "cbCassManViOrGenre"
        Me.cbCassManViOrGenre.Size = New System.Drawing.Size(121, 21)
        Me.cbCassManViOrGenre.TabIndex = 8
        '
        'txtCassManViOrDesc
        '
        Me.txtCassManViOrDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassManViOrDesc.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassManViOrDesc.Location = New System.Drawing.Point(75, 180)
        Me.txtCassManViOrDesc.Multiline = True
        Me.txtCassManViOrDesc.Name = "txtCassManViOrDesc"
        Me.txtCassManViOrDesc.Size = New System.Drawing.Size(210, 40)
        Me.txtCassManViOrDesc.TabIndex = 7
        '
        'txtCassManViOrTitle
        '
        Me.txtCassManViOrTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassManViOrTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassManViOrTitle.Location = New System.Drawing.Point(75, 130)
        Me.txtCassManViOrTitle.Name = "txtCassManViOrTitle"
        Me.txtCassManViOrTitle.Size = New System.Drawing.Size(210, 21)
        Me.txtCassManViOrTitle.TabIndex = 7
        '
        'txtCassManViOrStar
        '
        Me.txtCassManViOrStar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCassManViOrStar.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCassManViOrStar.Location = New System.Drawing.Point(75, 80)
        Me.txtCassManViOrStar.Name = "txtCassManViOrStar"
        Me.txtCassManViOrStar.Size = New System.Drawing.Size(210, 21)
        Me.txtCassManViOrStar.TabIndex = 7
        '
        'lblCassManViOrYear
        '
        Me.lblCassManViOrYear.AutoSize = True
        Me.lblCassManViOrYear.Location = New System.Drawing.Point(300, 110)
        Me.lblCassManViOrYear.Name = "lblCassManViOrYear"
        Me.lblCassManViOrYear.Size = New System.Drawing.Size(74, 13)
        Me.lblCassManViOrYear.TabIndex = 6
        Me.lblCassManViOrYear.Text = "Release Year:"
        '
        'lblCassManViOrGenre
        '
        Me.lblCassManViOrGenre.AutoSize = True
        Me.lblCassManViOrGenre.Location = New System.Drawing.Point(300, 60)
        Me.lblCassManViOrGenre.Name = "lblCassManViOrGenre"
        Me.lblCassManViOrGenre.Size = New System.Drawing.Size(39, 13)
        Me.lblCassManViOrGenre.TabIndex = 6
        Me.lblCassManViOrGenre.Text = "Genre:"
        '
        'lblCassManViOrDesc
        '
        Me.lblCassManViOrDesc.AutoSize = True
        Me.lblCassManViOrDesc.Location = New System.Drawing.Point(75, 160)
        Me.lblCassManViOrDesc.Name = "lblCassManViOrDesc"
        Me.lblCassManViOrDesc.Size = New System.Drawing.Size(63, 13)
        Me.lblCassManViOrDesc.TabIndex = 6
        Me.lblCassManViOrDesc.Text = "Description:"
        '
        'lblCassManViOrTitle
        '
        Me.lblCassManViOrTitle.AutoSize = True
        Me.lblCassManViOrTitle.Location = New System.Drawing.Point(75, 110)
        Me.lblCassManViOrTitle.Name = "lblCassManViOrTitle"
        Me.lblCassManViOrTitle.Size = New System.Drawing.Size(30, 13)
        Me.lblCassManViOrTitle.TabIndex = 6
        Me.lblCassManViOrTitle.Text = "Title:"
        '
        'lblCassManViOrStar
        '
        Me.lblCassManViOrStar.AutoSize = True
        Me.lblCassManViOrStar.Location = New System.Drawing.Point(75, 60)
        Me.lblCassManViOrStar.Name = "lblCassManViOrStar"
        Me.lblCassManViOrStar.Size = New System.Drawing.Size(71, 13)
        Me.lblCassManViOrStar.TabIndex = 6
        Me.lblCassManViOrStar.Text = "Star/Director:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(75, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(460, 30)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Original video cassette tapes are video tapes that had been recorded by a recordi" & _
            "ng company for public distribution."
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'OpenFileDialogDBMan
        '
        Me.OpenFileDialogDBMan.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusDBManMessage})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 495)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(744, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatusDBManMessage
        '
        Me.lblStatusDBManMessage.Name = "lblStatusDBManMessage"
        Me.lblStatusDBManMessage.Size = New System.Drawing.Size(0, 17)
        '
        'btnDBManLyrics
        '
        Me.btnDBManLyrics.Enabled = False
        Me.btnDBManLyrics.Image = My.Resources.Resources.Button_lyric_16
        Me.btnDBManLyrics.Location = New System.Drawing.Point(326, 465)
        Me.btnDBManLyrics.Name = "btnDBManLyrics"
        Me.btnDBManLyrics.Size = New System.Drawing.Size(100, 23)
        Me.btnDBManLyrics.TabIndex = 6
        Me.btnDBManLyrics.Text = "Lyrics"
        Me.btnDBManLyrics.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDBManLyrics.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDBManLyrics.UseVisualStyleBackColor = True
        '
        'btnDBManNotes
        '
        Me.btnDBManNotes.Enabled = False
        Me.btnDBManNotes.Image = My.Resources.Resources.Button_note_16
        Me.btnDBManNotes.Location = New System.Drawing.Point(220, 465)
        Me.btnDBManNotes.Name = "btnDBManNotes"
        Me.btnDBManNotes.Size = New System.Drawing.Size(100, 23)
        Me.btnDBManNotes.TabIndex = 7
        Me.btnDBManNotes.Text = "Notes"
        Me.btnDBManNotes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDBManNotes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDBManNotes.UseVisualStyleBackColor = True
        '
        'btnCDCompList
        '
        Me.btnCDCompList.Location = New System.Drawing.Point(279, 390)
        Me.btnCDCompList.Name = "btnCDCompList"
        Me.btnCDCompList.Size = New System.Drawing.Size(150, 23)
        Me.btnCDCompList.TabIndex = 22
        Me.btnCDCompList.Text = "List compilation contents"
        Me.btnCDCompList.UseVisualStyleBackColor = True
        '
        'btnLPCompList
        '
        Me.btnLPCompList.Location = New System.Drawing.Point(279, 390)
        Me.btnLPCompList.Name = "btnLPCompList"
        Me.btnLPCompList.Size = New System.Drawing.Size(150, 23)
        Me.btnLPCompList.TabIndex = 27
        Me.btnLPCompList.Text = "List compilation contents"
        Me.btnLPCompList.UseVisualStyleBackColor = True
        '
        'btnAudCasCompList
        '
        Me.btnAudCasCompList.Location = New System.Drawing.Point(279, 390)
        Me.btnAudCasCompList.Name = "btnAudCasCompList"
        Me.btnAudCasCompList.Size = New System.Drawing.Size(150, 23)
        Me.btnAudCasCompList.TabIndex = 18
        Me.btnAudCasCompList.Text = "List compilation contents"
        Me.btnAudCasCompList.UseVisualStyleBackColor = True
        '
        'frmDBManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.btnDBManClose
        Me.ClientSize = New System.Drawing.Size(744, 517)
        Me.Controls.Add(Me.btnDBManNotes)
        Me.Controls.Add(Me.btnDBManLyrics)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnDBManClose)
        Me.Controls.Add(Me.btnDBManUpdate)
        Me.Controls.Add(Me.btnDBManAdd)
        Me.Controls.Add(Me.gbDBManagerImage)
        Me.Controls.Add(Me.tcDatabaseManager)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDBManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Records Manager"
        Me.tcDatabaseManager.ResumeLayout(False)
        Me.tpCompSong.ResumeLayout(False)
        Me.tpCompSong.PerformLayout()
        CType(Me.pbDBManVAComp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCDCol.ResumeLayout(False)
        Me.tpCDCol.PerformLayout()
        CType(Me.pbDBManCD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDVDCol.ResumeLayout(False)
        Me.tpDVDCol.PerformLayout()
        CType(Me.pbDVDRatingHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDBManDVD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLPCol.ResumeLayout(False)
        Me.tpLPCol.PerformLayout()
        CType(Me.pbDBManLP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCassAudOri.ResumeLayout(False)
        Me.tpCassAudOri.PerformLayout()
        CType(Me.pbDBManCassAuOr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpCassVidOri.ResumeLayout(False)
        Me.tpCassVidOri.PerformLayout()
        CType(Me.pbCasVidRatingHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDBManCassVidOr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpWishlist.ResumeLayout(False)
        Me.tpWishlist.PerformLayout()
        CType(Me.pbDBManWishlists, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDBManagerImage.ResumeLayout(False)
        Me.gbDBManagerImage.PerformLayout()
        CType(Me.pbDBManEnlarge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDBManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
