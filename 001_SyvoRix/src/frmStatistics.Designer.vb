<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim nodeOverview As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Overview (Main databases)", 0, 1)
        Dim nodeCompSong As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("VA Compilation CD Tracks")
        Dim nodeCD As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Compact Disc (CD)")
        Dim nodeDVD As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Video Disc (DVD, Blu-Ray)")
        Dim nodeLP As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Vinyl Records (LP)")
        Dim nodeCassAuOr As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Audio Original")
        Dim nodeCassAuCu As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Audio Custom")
        Dim nodeCassAud As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Audio", New System.Windows.Forms.TreeNode() {nodeCassAuOr, nodeCassAuCu})
        Dim nodeCassViOr As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Video Original")
        Dim nodeCassViCu As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Video Custom")
        Dim nodeCassVid As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Video", New System.Windows.Forms.TreeNode() {nodeCassViOr, nodeCassViCu})
        Dim nodeCassette As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Cassette Summary", New System.Windows.Forms.TreeNode() {nodeCassAud, nodeCassVid})
        Dim nodeMP3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Compressed Format Audio")
        Dim nodeVideo As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Compressed Format Video")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatistics))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgvStats = New System.Windows.Forms.DataGridView()
        Me.dgvStatsCol1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvStatsCol2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblStatsListSelect = New System.Windows.Forms.Label()
        Me.lblStatsListMain = New System.Windows.Forms.Label()
        Me.btnStatsListFind = New System.Windows.Forms.Button()
        Me.cbStatsListSelect = New System.Windows.Forms.ComboBox()
        Me.cbStatsListMain = New System.Windows.Forms.ComboBox()
        Me.checkStatsIncludeVideo = New System.Windows.Forms.CheckBox()
        Me.checkStatsIncludeReject = New System.Windows.Forms.CheckBox()
        Me.checkStatsIncludeAudio = New System.Windows.Forms.CheckBox()
        Me.btnStatsMovieFind = New System.Windows.Forms.Button()
        Me.cbStatsStars = New System.Windows.Forms.ComboBox()
        Me.lblStatsStars = New System.Windows.Forms.Label()
        Me.btnStatsArtistFind = New System.Windows.Forms.Button()
        Me.btnStatsArtistAlbumFind = New System.Windows.Forms.Button()
        Me.btnStatsSongFind = New System.Windows.Forms.Button()
        Me.cbStatsSongs = New System.Windows.Forms.ComboBox()
        Me.cbStatsArtists = New System.Windows.Forms.ComboBox()
        Me.lblStatsSongs = New System.Windows.Forms.Label()
        Me.lblStatsArtists = New System.Windows.Forms.Label()
        Me.treeviewStatistics = New System.Windows.Forms.TreeView()
        Me.ImageListStats = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatistics = New System.Windows.Forms.ToolStrip()
        Me.tsbStatSpace1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbStatSpace2 = New System.Windows.Forms.ToolStripButton()
        Me.tslStatisticsMain = New System.Windows.Forms.ToolStripLabel()
        Me.tsbStatisticsClose = New System.Windows.Forms.ToolStripButton()
        Me.tsbStatisticsCopyFile = New System.Windows.Forms.ToolStripButton()
        Me.tslStatisticsDB = New System.Windows.Forms.ToolStripLabel()
        Me.FolderBrowserDialogStats = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripStatistics.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.dgvStats)
        Me.Panel1.Controls.Add(Me.lblStatsListSelect)
        Me.Panel1.Controls.Add(Me.lblStatsListMain)
        Me.Panel1.Controls.Add(Me.btnStatsListFind)
        Me.Panel1.Controls.Add(Me.cbStatsListSelect)
        Me.Panel1.Controls.Add(Me.cbStatsListMain)
        Me.Panel1.Controls.Add(Me.checkStatsIncludeVideo)
        Me.Panel1.Controls.Add(Me.checkStatsIncludeReject)
        Me.Panel1.Controls.Add(Me.checkStatsIncludeAudio)
        Me.Panel1.Controls.Add(Me.btnStatsMovieFind)
        Me.Panel1.Controls.Add(Me.cbStatsStars)
        Me.Panel1.Controls.Add(Me.lblStatsStars)
        Me.Panel1.Controls.Add(Me.btnStatsArtistFind)
        Me.Panel1.Controls.Add(Me.btnStatsArtistAlbumFind)
        Me.Panel1.Controls.Add(Me.btnStatsSongFind)
        Me.Panel1.Controls.Add(Me.cbStatsSongs)
        Me.Panel1.Controls.Add(Me.cbStatsArtists)
        Me.Panel1.Controls.Add(Me.lblStatsSongs)
        Me.Panel1.Controls.Add(Me.lblStatsArtists)
        Me.Panel1.Controls.Add(Me.treeviewStatistics)
        Me.Panel1.Location = New System.Drawing.Point(0, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(795, 490)
        Me.Panel1.TabIndex = 0
        '
        'dgvStats
        '
        Me.dgvStats.AllowUserToAddRows = False
        Me.dgvStats.AllowUserToDeleteRows = False
        Me.dgvStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvStatsCol1, Me.dgvStatsCol2})
        Me.dgvStats.Location = New System.Drawing.Point(230, 10)
        Me.dgvStats.MultiSelect = False
        Me.dgvStats.Name = "dgvStats"
        Me.dgvStats.ReadOnly = True
        Me.dgvStats.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStats.Size = New System.Drawing.Size(325, 470)
        Me.dgvStats.TabIndex = 1
        '
        'dgvStatsCol1
        '
        Me.dgvStatsCol1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgvStatsCol1.HeaderText = "Description"
        Me.dgvStatsCol1.Name = "dgvStatsCol1"
        Me.dgvStatsCol1.ReadOnly = True
        Me.dgvStatsCol1.Width = 85
        '
        'dgvStatsCol2
        '
        Me.dgvStatsCol2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvStatsCol2.HeaderText = "Data"
        Me.dgvStatsCol2.Name = "dgvStatsCol2"
        Me.dgvStatsCol2.ReadOnly = True
        '
        'lblStatsListSelect
        '
        Me.lblStatsListSelect.AutoSize = True
        Me.lblStatsListSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatsListSelect.Location = New System.Drawing.Point(575, 410)
        Me.lblStatsListSelect.Name = "lblStatsListSelect"
        Me.lblStatsListSelect.Size = New System.Drawing.Size(77, 13)
        Me.lblStatsListSelect.TabIndex = 15
        Me.lblStatsListSelect.Text = "Select list item:"
        '
        'lblStatsListMain
        '
        Me.lblStatsListMain.AutoSize = True
        Me.lblStatsListMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatsListMain.Location = New System.Drawing.Point(575, 360)
        Me.lblStatsListMain.Name = "lblStatsListMain"
        Me.lblStatsListMain.Size = New System.Drawing.Size(99, 13)
        Me.lblStatsListMain.TabIndex = 14
        Me.lblStatsListMain.Text = "Select resource list:"
        '
        'btnStatsListFind
        '
        Me.btnStatsListFind.Location = New System.Drawing.Point(675, 457)
        Me.btnStatsListFind.Name = "btnStatsListFind"
        Me.btnStatsListFind.Size = New System.Drawing.Size(100, 23)
        Me.btnStatsListFind.TabIndex = 13
        Me.btnStatsListFind.Text = "Find list item..."
        Me.btnStatsListFind.UseVisualStyleBackColor = True
        '
        'cbStatsListSelect
        '
        Me.cbStatsListSelect.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStatsListSelect.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStatsListSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatsListSelect.Enabled = False
        Me.cbStatsListSelect.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbStatsListSelect.FormattingEnabled = True
        Me.cbStatsListSelect.Location = New System.Drawing.Point(575, 430)
        Me.cbStatsListSelect.Name = "cbStatsListSelect"
        Me.cbStatsListSelect.Size = New System.Drawing.Size(200, 21)
        Me.cbStatsListSelect.TabIndex = 12
        '
        'cbStatsListMain
        '
        Me.cbStatsListMain.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStatsListMain.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStatsListMain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatsListMain.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbStatsListMain.FormattingEnabled = True
        Me.cbStatsListMain.Items.AddRange(New Object() {"Genre (Audio)", "Genre (Video)", "Distributor", "Label", "Era", "Video Media", "Video Rating", "Video Star Rating (1 to 5 stars)", "Video Category (compressed format only)", "Release Year", "Country"})
        Me.cbStatsListMain.Location = New System.Drawing.Point(575, 380)
        Me.cbStatsListMain.Name = "cbStatsListMain"
        Me.cbStatsListMain.Size = New System.Drawing.Size(200, 21)
        Me.cbStatsListMain.TabIndex = 11
        '
        'checkStatsIncludeVideo
        '
        Me.checkStatsIncludeVideo.AutoSize = True
        Me.checkStatsIncludeVideo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.checkStatsIncludeVideo.Location = New System.Drawing.Point(575, 310)
        Me.checkStatsIncludeVideo.Name = "checkStatsIncludeVideo"
        Me.checkStatsIncludeVideo.Size = New System.Drawing.Size(197, 17)
        Me.checkStatsIncludeVideo.TabIndex = 10
        Me.checkStatsIncludeVideo.Text = "Include compressed video database"
        Me.checkStatsIncludeVideo.UseVisualStyleBackColor = True
        '
        'checkStatsIncludeReject
        '
        Me.checkStatsIncludeReject.AutoSize = True
        Me.checkStatsIncludeReject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.checkStatsIncludeReject.Location = New System.Drawing.Point(575, 330)
        Me.checkStatsIncludeReject.Name = "checkStatsIncludeReject"
        Me.checkStatsIncludeReject.Size = New System.Drawing.Size(142, 17)
        Me.checkStatsIncludeReject.TabIndex = 9
        Me.checkStatsIncludeReject.Text = "Include rejects database"
        Me.checkStatsIncludeReject.UseVisualStyleBackColor = True
        '
        'checkStatsIncludeAudio
        '
        Me.checkStatsIncludeAudio.AutoSize = True
        Me.checkStatsIncludeAudio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.checkStatsIncludeAudio.Location = New System.Drawing.Point(575, 290)
        Me.checkStatsIncludeAudio.Name = "checkStatsIncludeAudio"
        Me.checkStatsIncludeAudio.Size = New System.Drawing.Size(197, 17)
        Me.checkStatsIncludeAudio.TabIndex = 8
        Me.checkStatsIncludeAudio.Text = "Include compressed audio database"
        Me.checkStatsIncludeAudio.UseVisualStyleBackColor = True
        '
        'btnStatsMovieFind
        '
        Me.btnStatsMovieFind.Location = New System.Drawing.Point(675, 247)
        Me.btnStatsMovieFind.Name = "btnStatsMovieFind"
        Me.btnStatsMovieFind.Size = New System.Drawing.Size(100, 23)
        Me.btnStatsMovieFind.TabIndex = 7
        Me.btnStatsMovieFind.Text = "Find videos..."
        Me.btnStatsMovieFind.UseVisualStyleBackColor = True
        '
        'cbStatsStars
        '
        Me.cbStatsStars.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStatsStars.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStatsStars.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatsStars.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbStatsStars.FormattingEnabled = True
        Me.cbStatsStars.Location = New System.Drawing.Point(575, 220)
        Me.cbStatsStars.Name = "cbStatsStars"
        Me.cbStatsStars.Size = New System.Drawing.Size(200, 21)
        Me.cbStatsStars.TabIndex = 6
        '
        'lblStatsStars
        '
        Me.lblStatsStars.AutoSize = True
        Me.lblStatsStars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatsStars.Location = New System.Drawing.Point(575, 200)
        Me.lblStatsStars.Name = "lblStatsStars"
        Me.lblStatsStars.Size = New System.Drawing.Size(191, 13)
        Me.lblStatsStars.TabIndex = 9
        Me.lblStatsStars.Text = "Find star/director/producer information:"
        '
        'btnStatsArtistFind
        '
        Me.btnStatsArtistFind.Location = New System.Drawing.Point(675, 167)
        Me.btnStatsArtistFind.Name = "btnStatsArtistFind"
        Me.btnStatsArtistFind.Size = New System.Drawing.Size(100, 23)
        Me.btnStatsArtistFind.TabIndex = 5
        Me.btnStatsArtistFind.Text = "Find artists..."
        Me.btnStatsArtistFind.UseVisualStyleBackColor = True
        '
        'btnStatsArtistAlbumFind
        '
        Me.btnStatsArtistAlbumFind.Location = New System.Drawing.Point(675, 86)
        Me.btnStatsArtistAlbumFind.Name = "btnStatsArtistAlbumFind"
        Me.btnStatsArtistAlbumFind.Size = New System.Drawing.Size(100, 23)
        Me.btnStatsArtistAlbumFind.TabIndex = 3
        Me.btnStatsArtistAlbumFind.Text = "Find albums..."
        Me.btnStatsArtistAlbumFind.UseVisualStyleBackColor = True
        '
        'btnStatsSongFind
        '
        Me.btnStatsSongFind.Location = New System.Drawing.Point(675, 57)
        Me.btnStatsSongFind.Name = "btnStatsSongFind"
        Me.btnStatsSongFind.Size = New System.Drawing.Size(100, 23)
        Me.btnStatsSongFind.TabIndex = 2
        Me.btnStatsSongFind.Text = "Find songs..."
        Me.btnStatsSongFind.UseVisualStyleBackColor = True
        '
        'cbStatsSongs
        '
        Me.cbStatsSongs.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStatsSongs.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStatsSongs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatsSongs.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbStatsSongs.FormattingEnabled = True
        Me.cbStatsSongs.Location = New System.Drawing.Point(575, 140)
        Me.cbStatsSongs.Name = "cbStatsSongs"
        Me.cbStatsSongs.Size = New System.Drawing.Size(200, 21)
        Me.cbStatsSongs.TabIndex = 4
        '
        'cbStatsArtists
        '
        Me.cbStatsArtists.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbStatsArtists.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbStatsArtists.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStatsArtists.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbStatsArtists.FormattingEnabled = True
        Me.cbStatsArtists.Location = New System.Drawing.Point(575, 30)
        Me.cbStatsArtists.Name = "cbStatsArtists"
        Me.cbStatsArtists.Size = New System.Drawing.Size(200, 21)
        Me.cbStatsArtists.TabIndex = 1
        '
        'lblStatsSongs
        '
        Me.lblStatsSongs.AutoSize = True
        Me.lblStatsSongs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatsSongs.Location = New System.Drawing.Point(575, 120)
        Me.lblStatsSongs.Name = "lblStatsSongs"
        Me.lblStatsSongs.Size = New System.Drawing.Size(110, 13)
        Me.lblStatsSongs.TabIndex = 5
        Me.lblStatsSongs.Text = "Find song information:"
        '
        'lblStatsArtists
        '
        Me.lblStatsArtists.AutoSize = True
        Me.lblStatsArtists.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatsArtists.Location = New System.Drawing.Point(575, 10)
        Me.lblStatsArtists.Name = "lblStatsArtists"
        Me.lblStatsArtists.Size = New System.Drawing.Size(109, 13)
        Me.lblStatsArtists.TabIndex = 4
        Me.lblStatsArtists.Text = "Find artist information:"
        '
        'treeviewStatistics
        '
        Me.treeviewStatistics.BackColor = System.Drawing.SystemColors.Window
        Me.treeviewStatistics.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeviewStatistics.ForeColor = System.Drawing.Color.Black
        Me.treeviewStatistics.ImageIndex = 0
        Me.treeviewStatistics.ImageList = Me.ImageListStats
        Me.treeviewStatistics.LineColor = System.Drawing.Color.Silver
        Me.treeviewStatistics.Location = New System.Drawing.Point(8, 10)
        Me.treeviewStatistics.Name = "treeviewStatistics"
        nodeOverview.ImageIndex = 0
        nodeOverview.Name = "nodeOverview"
        nodeOverview.SelectedImageIndex = 1
        nodeOverview.Text = "Overview (Main databases)"
        nodeCompSong.Name = "nodeCompSong"
        nodeCompSong.SelectedImageIndex = 1
        nodeCompSong.Text = "VA Compilation CD Tracks"
        nodeCD.Name = "nodeCD"
        nodeCD.SelectedImageIndex = 1
        nodeCD.Text = "Compact Disc (CD)"
        nodeDVD.Name = "nodeDVD"
        nodeDVD.SelectedImageIndex = 1
        nodeDVD.Text = "Video Disc (DVD, Blu-Ray)"
        nodeLP.Name = "nodeLP"
        nodeLP.SelectedImageIndex = 1
        nodeLP.Text = "Vinyl Records (LP)"
        nodeCassAuOr.Name = "nodeCassAuOr"
        nodeCassAuOr.SelectedImageIndex = 1
        nodeCassAuOr.Text = "Audio Original"
        nodeCassAuCu.Name = "nodeCassAuCu"
        nodeCassAuCu.SelectedImageIndex = 1
        nodeCassAuCu.Text = "Audio Custom"
        nodeCassAud.Name = "nodeCassAud"
        nodeCassAud.SelectedImageIndex = 1
        nodeCassAud.Text = "Audio"
        nodeCassViOr.Name = "nodeCassViOr"
        nodeCassViOr.SelectedImageIndex = 1
        nodeCassViOr.Text = "Video Original"
        nodeCassViCu.Name = "nodeCassViCu"
        nodeCassViCu.SelectedImageIndex = 1
        nodeCassViCu.Text = "Video Custom"
        nodeCassVid.Name = "nodeCassVid"
        nodeCassVid.SelectedImageIndex = 1
        nodeCassVid.Text = "Video"
        nodeCassette.Name = "nodeCassette"
        nodeCassette.SelectedImageIndex = 1
        nodeCassette.Text = "Cassette Summary"
        nodeMP3.Name = "nodeMP3"
        nodeMP3.SelectedImageIndex = 1
        nodeMP3.Text = "Compressed Format Audio"
        nodeVideo.Name = "nodeVideo"
        nodeVideo.SelectedImageIndex = 1
        nodeVideo.Text = "Compressed Format Video"
        Me.treeviewStatistics.Nodes.AddRange(New System.Windows.Forms.TreeNode() {nodeOverview, nodeCompSong, nodeCD, nodeDVD, nodeLP, nodeCassette, nodeMP3, nodeVideo})
        Me.treeviewStatistics.SelectedImageIndex = 0
        Me.treeviewStatistics.Size = New System.Drawing.Size(215, 470)
        Me.treeviewStatistics.TabIndex = 0
        '
        'ImageListStats
        '
        Me.ImageListStats.ImageStream = CType(resources.GetObject("ImageListStats.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListStats.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListStats.Images.SetKeyName(0, "stat_tree_off_16.png")
        Me.ImageListStats.Images.SetKeyName(1, "stat_tree_on_16.png")
        '
        'ToolStripStatistics
        '
        Me.ToolStripStatistics.AutoSize = False
        Me.ToolStripStatistics.BackColor = System.Drawing.Color.Gray
        Me.ToolStripStatistics.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripStatistics.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripStatistics.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbStatSpace1, Me.tsbStatSpace2, Me.tslStatisticsMain, Me.tsbStatisticsClose, Me.tsbStatisticsCopyFile, Me.tslStatisticsDB})
        Me.ToolStripStatistics.Location = New System.Drawing.Point(-3, 0)
        Me.ToolStripStatistics.Name = "ToolStripStatistics"
        Me.ToolStripStatistics.Size = New System.Drawing.Size(800, 65)
        Me.ToolStripStatistics.TabIndex = 3
        Me.ToolStripStatistics.Text = "ToolStrip1"
        '
        'tsbStatSpace1
        '
        Me.tsbStatSpace1.AutoSize = False
        Me.tsbStatSpace1.AutoToolTip = False
        Me.tsbStatSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStatSpace1.Enabled = False
        Me.tsbStatSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatSpace1.Name = "tsbStatSpace1"
        Me.tsbStatSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbStatSpace1.Text = "ToolStripButton1"
        '
        'tsbStatSpace2
        '
        Me.tsbStatSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbStatSpace2.AutoSize = False
        Me.tsbStatSpace2.AutoToolTip = False
        Me.tsbStatSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStatSpace2.Enabled = False
        Me.tsbStatSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatSpace2.Name = "tsbStatSpace2"
        Me.tsbStatSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbStatSpace2.Text = "ToolStripButton1"
        '
        'tslStatisticsMain
        '
        Me.tslStatisticsMain.AutoSize = False
        Me.tslStatisticsMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslStatisticsMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslStatisticsMain.Image = My.Resources.Resources.Stats_48
        Me.tslStatisticsMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslStatisticsMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslStatisticsMain.Name = "tslStatisticsMain"
        Me.tslStatisticsMain.Size = New System.Drawing.Size(160, 62)
        Me.tslStatisticsMain.Text = "Statistics"
        Me.tslStatisticsMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbStatisticsClose
        '
        Me.tsbStatisticsClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbStatisticsClose.AutoSize = False
        Me.tsbStatisticsClose.AutoToolTip = False
        Me.tsbStatisticsClose.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbStatisticsClose.Image = My.Resources.Resources.Close_Box_Red_24
        Me.tsbStatisticsClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStatisticsClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatisticsClose.Name = "tsbStatisticsClose"
        Me.tsbStatisticsClose.Size = New System.Drawing.Size(60, 60)
        Me.tsbStatisticsClose.Text = "Close"
        Me.tsbStatisticsClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbStatisticsClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbStatisticsClose.ToolTipText = "Close Statistics"
        '
        'tsbStatisticsCopyFile
        '
        Me.tsbStatisticsCopyFile.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbStatisticsCopyFile.AutoSize = False
        Me.tsbStatisticsCopyFile.AutoToolTip = False
        Me.tsbStatisticsCopyFile.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbStatisticsCopyFile.Image = My.Resources.Resources.copy_to_file_24
        Me.tsbStatisticsCopyFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStatisticsCopyFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatisticsCopyFile.Name = "tsbStatisticsCopyFile"
        Me.tsbStatisticsCopyFile.Size = New System.Drawing.Size(60, 60)
        Me.tsbStatisticsCopyFile.Text = "File copy"
        Me.tsbStatisticsCopyFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbStatisticsCopyFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbStatisticsCopyFile.ToolTipText = "Copy displayed information to a text file"
        '
        'tslStatisticsDB
        '
        Me.tslStatisticsDB.AutoSize = False
        Me.tslStatisticsDB.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslStatisticsDB.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslStatisticsDB.Name = "tslStatisticsDB"
        Me.tslStatisticsDB.Size = New System.Drawing.Size(400, 62)
        Me.tslStatisticsDB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmStatistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(794, 552)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStripStatistics)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStatistics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rendaro MediaManager"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripStatistics.ResumeLayout(False)
        Me.ToolStripStatistics.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents treeviewStatistics As System.Windows.Forms.TreeView
    Friend WithEvents btnStatsArtistFind As System.Windows.Forms.Button
    Friend WithEvents btnStatsArtistAlbumFind As System.Windows.Forms.Button
    Friend WithEvents btnStatsSongFind As System.Windows.Forms.Button
    Friend WithEvents cbStatsSongs As System.Windows.Forms.ComboBox
    Friend WithEvents cbStatsArtists As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatsSongs As System.Windows.Forms.Label
    Friend WithEvents lblStatsArtists As System.Windows.Forms.Label
    Friend WithEvents lblStatsStars As System.Windows.Forms.Label
    Friend WithEvents cbStatsStars As System.Windows.Forms.ComboBox
    Friend WithEvents btnStatsMovieFind As System.Windows.Forms.Button
    Friend WithEvents checkStatsIncludeReject As System.Windows.Forms.CheckBox
    Friend WithEvents checkStatsIncludeAudio As System.Windows.Forms.CheckBox
    Friend WithEvents ImageListStats As System.Windows.Forms.ImageList
    Friend WithEvents checkStatsIncludeVideo As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatistics As System.Windows.Forms.ToolStrip
    Friend WithEvents tslStatisticsMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbStatSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStatisticsClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStatisticsCopyFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslStatisticsDB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblStatsListSelect As System.Windows.Forms.Label
    Friend WithEvents lblStatsListMain As System.Windows.Forms.Label
    Friend WithEvents btnStatsListFind As System.Windows.Forms.Button
    Friend WithEvents cbStatsListSelect As System.Windows.Forms.ComboBox
    Friend WithEvents cbStatsListMain As System.Windows.Forms.ComboBox
    Friend WithEvents FolderBrowserDialogStats As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tsbStatSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvStats As System.Windows.Forms.DataGridView
    Friend WithEvents dgvStatsCol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvStatsCol2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
