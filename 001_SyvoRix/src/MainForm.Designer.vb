Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStripMainForm = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToListTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletePlaylistTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDatabaseTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.VACDCollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.CDCollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DVDCollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.LPCollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.CassetteCollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioOriginalTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioCustomTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoOriginalTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoCustomTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3CollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.AudioTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WishlistsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WLAllTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WLAudioTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WLVideoTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WLSelectTSCB = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustDBCollectionTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.AddNewRecordTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditRecordTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRecordTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordDocumentTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelWorkbookTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextFileTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.SortTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatisticsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.CatNrTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WLElimTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.CassDiscTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.VACheckTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListEditorTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3ManagerTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustDBTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.BatchEditorTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchDeleteTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchDelActivateTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchDelCancelTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.BatchDelSelectedTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchDelEraseAllTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.LookupWishlistItemTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DupCheckTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListCompContTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DBBackupAllTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.DBBackupMainTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DBBackupCustTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.DBBackupSettingsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.FeedbackTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.WebTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActivateTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStripMainForm = New System.Windows.Forms.StatusStrip()
        Me.lblStatusRecordsMain = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusFilterIndex = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusLoadMain = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusExportMain = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusCheckUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusEventWait = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTipMainForm = New System.Windows.Forms.ToolTip(Me.components)
        Me.dgvMain = New System.Windows.Forms.DataGridView()
        Me.cmnuMainDGV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuMainDGVCopyTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMainDGVCopyAlbum = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuMainDGVSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuMainDGVPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuMainDGVAddToList = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewDialogMain = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialogMain = New System.Windows.Forms.PrintDialog()
        Me.HelpProviderMain = New System.Windows.Forms.HelpProvider()
        Me.FolderBrowserDialogMain = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialogMain = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocumentMain = New System.Drawing.Printing.PrintDocument()
        Me.tsbRecordAdd = New System.Windows.Forms.ToolStripButton()
        Me.tsbRecordEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsbRecordDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExport = New System.Windows.Forms.ToolStripButton()
        Me.tsbSort = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbStatistics = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbListMan = New System.Windows.Forms.ToolStripButton()
        Me.tsbDownloadMan = New System.Windows.Forms.ToolStripButton()
        Me.tsbBatchEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbWishLookup = New System.Windows.Forms.ToolStripButton()
        Me.tsbDupCheck = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.tsbCustDB = New System.Windows.Forms.ToolStripButton()
        Me.tstextFind = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbExit = New System.Windows.Forms.ToolStripButton()
        Me.tssbFind = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiFindSimilar = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFindExact = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFindEqual = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiSearchCustomDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdvSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiQuickSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMainForm = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.tssbOpen = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiVACD = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCD = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDVD = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLP = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCassette = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCompressed = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiWishlist = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiCustomDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.tssbOptions = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiCatNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiWLEliminate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCassToDisc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVACheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssbBatchDelete = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiBatchDelActivate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBatchDelCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiBatchDelSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBatchDelEraseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbListCompContents = New System.Windows.Forms.ToolStripButton()
        Me.tsbPlay = New System.Windows.Forms.ToolStripButton()
        Me.tsbDBBackup = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiDBAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiDBMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDBCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiBackupSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSpaceRight = New System.Windows.Forms.ToolStripButton()
        Me.lblLoadedDB = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButtonSpaceLeft = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.tslAppIcon = New System.Windows.Forms.ToolStripLabel()
        Me.tslAppLogo = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStripMainForm.SuspendLayout()
        Me.StatusStripMainForm.SuspendLayout()
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuMainDGV.SuspendLayout()
        Me.ToolStripMainForm.SuspendLayout()
        Me.ToolStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStripMainForm
        '
        Me.MenuStripMainForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStripMainForm.AutoSize = False
        Me.MenuStripMainForm.BackColor = System.Drawing.Color.LightGray
        Me.MenuStripMainForm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStripMainForm.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStripMainForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DataToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStripMainForm.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripMainForm.Name = "MenuStripMainForm"
        Me.MenuStripMainForm.Size = New System.Drawing.Size(994, 24)
        Me.MenuStripMainForm.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayTSMI, Me.AddToListTSMI, Me.DeletePlaylistTSMI, Me.ToolStripSeparator33, Me.ExitTSMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'PlayTSMI
        '
        Me.PlayTSMI.Image = My.Resources.Resources.Play_16
        Me.PlayTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PlayTSMI.Name = "PlayTSMI"
        Me.PlayTSMI.Size = New System.Drawing.Size(212, 22)
        Me.PlayTSMI.Text = "&Play with Media Player"
        Me.PlayTSMI.ToolTipText = "Play all with Media Player"
        '
        'AddToListTSMI
        '
        Me.AddToListTSMI.Image = My.Resources.Resources.playlist_add_16
        Me.AddToListTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddToListTSMI.Name = "AddToListTSMI"
        Me.AddToListTSMI.Size = New System.Drawing.Size(212, 22)
        Me.AddToListTSMI.Text = "&Add to playlist"
        Me.AddToListTSMI.ToolTipText = "Add selected file to media player list"
        '
        'DeletePlaylistTSMI
        '
        Me.DeletePlaylistTSMI.Image = My.Resources.Resources.playlist_delete_16
        Me.DeletePlaylistTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DeletePlaylistTSMI.Name = "DeletePlaylistTSMI"
        Me.DeletePlaylistTSMI.Size = New System.Drawing.Size(212, 22)
        Me.DeletePlaylistTSMI.Text = "&Delete AMM Playlist Files"
        Me.DeletePlaylistTSMI.ToolTipText = "Delete playlists created by Rendaro MediaManager"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(209, 6)
        '
        'ExitTSMI
        '
        Me.ExitTSMI.Image = My.Resources.Resources.exit_16
        Me.ExitTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitTSMI.Name = "ExitTSMI"
        Me.ExitTSMI.Size = New System.Drawing.Size(212, 22)
        Me.ExitTSMI.Text = "&Exit Rendaro MediaManager"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenDatabaseTSMI, Me.ToolStripSeparator11, Me.AddNewRecordTSMI, Me.EditRecordTSMI, Me.DeleteRecordTSMI, Me.ToolStripSeparator2, Me.ExportTSMI, Me.ToolStripSeparator13, Me.SortTSMI, Me.ToolStripSeparator7, Me.PrintTSMI, Me.ToolStripSeparator12, Me.StatisticsTSMI})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "&Data"
        '
        'OpenDatabaseTSMI
        '
        Me.OpenDatabaseTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VACDCollectionTSMI, Me.CDCollectionTSMI, Me.DVDCollectionTSMI, Me.LPCollectionTSMI, Me.CassetteCollectionTSMI, Me.MP3CollectionTSMI, Me.WishlistsTSMI, Me.ToolStripSeparator20, Me.CustDBCollectionTSMI})
        Me.OpenDatabaseTSMI.Image = My.Resources.Resources.open_file_16
        Me.OpenDatabaseTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenDatabaseTSMI.Name = "OpenDatabaseTSMI"
        Me.OpenDatabaseTSMI.Size = New System.Drawing.Size(172, 22)
        Me.OpenDatabaseTSMI.Text = "&Open Database..."
        '
        'VACDCollectionTSMI
        '
        Me.VACDCollectionTSMI.Image = My.Resources.Resources.va_artists_16
        Me.VACDCollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VACDCollectionTSMI.Name = "VACDCollectionTSMI"
        Me.VACDCollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.VACDCollectionTSMI.Text = "&VA CD Collection Track Index"
        '
        'CDCollectionTSMI
        '
        Me.CDCollectionTSMI.Image = My.Resources.Resources.cd_16
        Me.CDCollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDCollectionTSMI.Name = "CDCollectionTSMI"
        Me.CDCollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.CDCollectionTSMI.Text = "&CD Collection"
        '
        'DVDCollectionTSMI
        '
        Me.DVDCollectionTSMI.Image = My.Resources.Resources.dvd_16
        Me.DVDCollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DVDCollectionTSMI.Name = "DVDCollectionTSMI"
        Me.DVDCollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.DVDCollectionTSMI.Text = "&Video Disc Collection"
        '
        'LPCollectionTSMI
        '
        Me.LPCollectionTSMI.Image = My.Resources.Resources.lp_record_16
        Me.LPCollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LPCollectionTSMI.Name = "LPCollectionTSMI"
        Me.LPCollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.LPCollectionTSMI.Text = "&Vinyl Record Collection"
        '
        'CassetteCollectionTSMI
        '
        Me.CassetteCollectionTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudioOriginalTSMI, Me.AudioCustomTSMI, Me.VideoOriginalTSMI, Me.VideoCustomTSMI})
        Me.CassetteCollectionTSMI.Image = My.Resources.Resources.cassette_16
        Me.CassetteCollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CassetteCollectionTSMI.Name = "CassetteCollectionTSMI"
        Me.CassetteCollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.CassetteCollectionTSMI.Text = "C&assette Collection"
        '
        'AudioOriginalTSMI
        '
        Me.AudioOriginalTSMI.Name = "AudioOriginalTSMI"
        Me.AudioOriginalTSMI.Size = New System.Drawing.Size(151, 22)
        Me.AudioOriginalTSMI.Text = "Audio &Original"
        '
        'AudioCustomTSMI
        '
        Me.AudioCustomTSMI.Name = "AudioCustomTSMI"
        Me.AudioCustomTSMI.Size = New System.Drawing.Size(151, 22)
        Me.AudioCustomTSMI.Text = "Audio &Custom"
        '
        'VideoOriginalTSMI
        '
        Me.VideoOriginalTSMI.Name = "VideoOriginalTSMI"
        Me.VideoOriginalTSMI.Size = New System.Drawing.Size(151, 22)
        Me.VideoOriginalTSMI.Text = "Video O&riginal"
        '
        'VideoCustomTSMI
        '
        Me.VideoCustomTSMI.Name = "VideoCustomTSMI"
        Me.VideoCustomTSMI.Size = New System.Drawing.Size(151, 22)
        Me.VideoCustomTSMI.Text = "Video C&ustom"
        '
        'MP3CollectionTSMI
        '
        Me.MP3CollectionTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AudioTSMI, Me.VideoTSMI})
        Me.MP3CollectionTSMI.Image = My.Resources.Resources.compressed_media_16
        Me.MP3CollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3CollectionTSMI.Name = "MP3CollectionTSMI"
        Me.MP3CollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.MP3CollectionTSMI.Text = "Compressed &Media Collection"
        '
        'AudioTSMI
        '
        Me.AudioTSMI.Name = "AudioTSMI"
        Me.AudioTSMI.Size = New System.Drawing.Size(106, 22)
        Me.AudioTSMI.Text = "&Audio"
        '
        'VideoTSMI
        '
        Me.VideoTSMI.Name = "VideoTSMI"
        Me.VideoTSMI.Size = New System.Drawing.Size(106, 22)
        Me.VideoTSMI.Text = "&Video"
        '
        'WishlistsTSMI
        '
        Me.WishlistsTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WLAllTSMI, Me.WLAudioTSMI, Me.WLVideoTSMI, Me.WLSelectTSCB})
        Me.WishlistsTSMI.Image = My.Resources.Resources.wishlist_16
        Me.WishlistsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WishlistsTSMI.Name = "WishlistsTSMI"
        Me.WishlistsTSMI.Size = New System.Drawing.Size(233, 22)
        Me.WishlistsTSMI.Text = "&Wishlist Collection"
        '
        'WLAllTSMI
        '
        Me.WLAllTSMI.Name = "WLAllTSMI"
        Me.WLAllTSMI.Size = New System.Drawing.Size(181, 22)
        Me.WLAllTSMI.Text = "A&ll"
        '
        'WLAudioTSMI
        '
        Me.WLAudioTSMI.Name = "WLAudioTSMI"
        Me.WLAudioTSMI.Size = New System.Drawing.Size(181, 22)
        Me.WLAudioTSMI.Text = "&Audio"
        '
        'WLVideoTSMI
        '
        Me.WLVideoTSMI.Name = "WLVideoTSMI"
        Me.WLVideoTSMI.Size = New System.Drawing.Size(181, 22)
        Me.WLVideoTSMI.Text = "&Video"
        '
        'WLSelectTSCB
        '
        Me.WLSelectTSCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WLSelectTSCB.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.WLSelectTSCB.Name = "WLSelectTSCB"
        Me.WLSelectTSCB.Size = New System.Drawing.Size(121, 23)
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(230, 6)
        '
        'CustDBCollectionTSMI
        '
        Me.CustDBCollectionTSMI.Image = My.Resources.Resources.Database_custom_16
        Me.CustDBCollectionTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CustDBCollectionTSMI.Name = "CustDBCollectionTSMI"
        Me.CustDBCollectionTSMI.Size = New System.Drawing.Size(233, 22)
        Me.CustDBCollectionTSMI.Text = "C&ustom Database Collection"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(169, 6)
        '
        'AddNewRecordTSMI
        '
        Me.AddNewRecordTSMI.Image = My.Resources.Resources.record_add_16
        Me.AddNewRecordTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddNewRecordTSMI.Name = "AddNewRecordTSMI"
        Me.AddNewRecordTSMI.Size = New System.Drawing.Size(172, 22)
        Me.AddNewRecordTSMI.Text = "&Add New Record..."
        '
        'EditRecordTSMI
        '
        Me.EditRecordTSMI.Image = My.Resources.Resources.record_edit_16
        Me.EditRecordTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EditRecordTSMI.Name = "EditRecordTSMI"
        Me.EditRecordTSMI.Size = New System.Drawing.Size(172, 22)
        Me.EditRecordTSMI.Text = "&Edit Record..."
        '
        'DeleteRecordTSMI
        '
        Me.DeleteRecordTSMI.Image = My.Resources.Resources.record_delete_16
        Me.DeleteRecordTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DeleteRecordTSMI.Name = "DeleteRecordTSMI"
        Me.DeleteRecordTSMI.Size = New System.Drawing.Size(172, 22)
        Me.DeleteRecordTSMI.Text = "&Delete Record"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'ExportTSMI
        '
        Me.ExportTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordDocumentTSMI, Me.ExcelWorkbookTSMI, Me.TextFileTSMI})
        Me.ExportTSMI.Image = My.Resources.Resources.export_16
        Me.ExportTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportTSMI.Name = "ExportTSMI"
        Me.ExportTSMI.Size = New System.Drawing.Size(172, 22)
        Me.ExportTSMI.Text = "E&xport..."
        '
        'WordDocumentTSMI
        '
        Me.WordDocumentTSMI.Image = My.Resources.Resources.word_16
        Me.WordDocumentTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WordDocumentTSMI.Name = "WordDocumentTSMI"
        Me.WordDocumentTSMI.Size = New System.Drawing.Size(162, 22)
        Me.WordDocumentTSMI.Text = "&Word Document"
        '
        'ExcelWorkbookTSMI
        '
        Me.ExcelWorkbookTSMI.Image = My.Resources.Resources.excel_16
        Me.ExcelWorkbookTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcelWorkbookTSMI.Name = "ExcelWorkbookTSMI"
        Me.ExcelWorkbookTSMI.Size = New System.Drawing.Size(162, 22)
        Me.ExcelWorkbookTSMI.Text = "&Excel Workbook"
        '
        'TextFileTSMI
        '
        Me.TextFileTSMI.Image = My.Resources.Resources.text_16
        Me.TextFileTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextFileTSMI.Name = "TextFileTSMI"
        Me.TextFileTSMI.Size = New System.Drawing.Size(162, 22)
        Me.TextFileTSMI.Text = "&Text File"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(169, 6)
        '
        'SortTSMI
        '
        Me.SortTSMI.Image = My.Resources.Resources.Sort_16
        Me.SortTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SortTSMI.Name = "SortTSMI"
        Me.SortTSMI.Size = New System.Drawing.Size(172, 22)
        Me.SortTSMI.Text = "So&rt..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(169, 6)
        '
        'PrintTSMI
        '
        Me.PrintTSMI.Image = My.Resources.Resources.Print_16
        Me.PrintTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintTSMI.Name = "PrintTSMI"
        Me.PrintTSMI.Size = New System.Drawing.Size(172, 22)
        Me.PrintTSMI.Text = "&Print..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(169, 6)
        '
        'StatisticsTSMI
        '
        Me.StatisticsTSMI.Image = My.Resources.Resources.stats_16
        Me.StatisticsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StatisticsTSMI.Name = "StatisticsTSMI"
        Me.StatisticsTSMI.Size = New System.Drawing.Size(172, 22)
        Me.StatisticsTSMI.Text = "&Statistics"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsTSMI, Me.ToolStripSeparator10, Me.CatNrTSMI, Me.WLElimTSMI, Me.CassDiscTSMI, Me.VACheckTSMI, Me.ToolStripSeparator4, Me.ListEditorTSMI, Me.MP3ManagerTSMI, Me.CustDBTSMI, Me.ToolStripSeparator35, Me.BatchEditorTSMI, Me.BatchDeleteTSMI, Me.ToolStripSeparator16, Me.LookupWishlistItemTSMI, Me.DupCheckTSMI, Me.ListCompContTSMI, Me.ToolStripSeparator1, Me.BackupTSMI})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'OptionsTSMI
        '
        Me.OptionsTSMI.Image = My.Resources.Resources.options_16
        Me.OptionsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OptionsTSMI.Name = "OptionsTSMI"
        Me.OptionsTSMI.Size = New System.Drawing.Size(226, 22)
        Me.OptionsTSMI.Text = "&Options/Preferences..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(223, 6)
        '
        'CatNrTSMI
        '
        Me.CatNrTSMI.Image = My.Resources.Resources.missing_catnr_16
        Me.CatNrTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CatNrTSMI.Name = "CatNrTSMI"
        Me.CatNrTSMI.Size = New System.Drawing.Size(226, 22)
        Me.CatNrTSMI.Text = "&Catalog Number Status..."
        '
        'WLElimTSMI
        '
        Me.WLElimTSMI.Image = My.Resources.Resources.Wishlist_eliminate_16
        Me.WLElimTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WLElimTSMI.Name = "WLElimTSMI"
        Me.WLElimTSMI.Size = New System.Drawing.Size(226, 22)
        Me.WLElimTSMI.Text = "Wishlist &Eliminator..."
        '
        'CassDiscTSMI
        '
        Me.CassDiscTSMI.Image = My.Resources.Resources.cass_to_disc_16
        Me.CassDiscTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CassDiscTSMI.Name = "CassDiscTSMI"
        Me.CassDiscTSMI.Size = New System.Drawing.Size(226, 22)
        Me.CassDiscTSMI.Text = "Cassette to Disc &Status..."
        '
        'VACheckTSMI
        '
        Me.VACheckTSMI.Image = My.Resources.Resources.Va_compsong_check_16
        Me.VACheckTSMI.Name = "VACheckTSMI"
        Me.VACheckTSMI.Size = New System.Drawing.Size(226, 22)
        Me.VACheckTSMI.Text = "&VA Compilation Check..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(223, 6)
        '
        'ListEditorTSMI
        '
        Me.ListEditorTSMI.Image = My.Resources.Resources.List_manager_16
        Me.ListEditorTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListEditorTSMI.Name = "ListEditorTSMI"
        Me.ListEditorTSMI.Size = New System.Drawing.Size(226, 22)
        Me.ListEditorTSMI.Text = "&Resource List Manager"
        '
        'MP3ManagerTSMI
        '
        Me.MP3ManagerTSMI.Image = My.Resources.Resources.compr_media_man_16
        Me.MP3ManagerTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3ManagerTSMI.Name = "MP3ManagerTSMI"
        Me.MP3ManagerTSMI.Size = New System.Drawing.Size(226, 22)
        Me.MP3ManagerTSMI.Text = "Compressed &Media Manager"
        '
        'CustDBTSMI
        '
        Me.CustDBTSMI.Image = My.Resources.Resources.Db_custom_man_16
        Me.CustDBTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CustDBTSMI.Name = "CustDBTSMI"
        Me.CustDBTSMI.Size = New System.Drawing.Size(226, 22)
        Me.CustDBTSMI.Text = "Custom Da&tabase Manager"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(223, 6)
        '
        'BatchEditorTSMI
        '
        Me.BatchEditorTSMI.Image = My.Resources.Resources.batch_edit_16
        Me.BatchEditorTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchEditorTSMI.Name = "BatchEditorTSMI"
        Me.BatchEditorTSMI.Size = New System.Drawing.Size(226, 22)
        Me.BatchEditorTSMI.Text = "&Batch Editor"
        '
        'BatchDeleteTSMI
        '
        Me.BatchDeleteTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BatchDelActivateTSMI, Me.BatchDelCancelTSMI, Me.ToolStripSeparator37, Me.BatchDelSelectedTSMI, Me.BatchDelEraseAllTSMI})
        Me.BatchDeleteTSMI.Image = My.Resources.Resources.batch_delete_16
        Me.BatchDeleteTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchDeleteTSMI.Name = "BatchDeleteTSMI"
        Me.BatchDeleteTSMI.Size = New System.Drawing.Size(226, 22)
        Me.BatchDeleteTSMI.Text = "Batch &Delete"
        '
        'BatchDelActivateTSMI
        '
        Me.BatchDelActivateTSMI.Image = My.Resources.Resources.ok_16
        Me.BatchDelActivateTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchDelActivateTSMI.Name = "BatchDelActivateTSMI"
        Me.BatchDelActivateTSMI.Size = New System.Drawing.Size(186, 22)
        Me.BatchDelActivateTSMI.Text = "&Activate Batch Delete"
        '
        'BatchDelCancelTSMI
        '
        Me.BatchDelCancelTSMI.Enabled = False
        Me.BatchDelCancelTSMI.Image = My.Resources.Resources.cancel_16
        Me.BatchDelCancelTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchDelCancelTSMI.Name = "BatchDelCancelTSMI"
        Me.BatchDelCancelTSMI.Size = New System.Drawing.Size(186, 22)
        Me.BatchDelCancelTSMI.Text = "&Cancel Batch Delete"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(183, 6)
        '
        'BatchDelSelectedTSMI
        '
        Me.BatchDelSelectedTSMI.Enabled = False
        Me.BatchDelSelectedTSMI.Image = My.Resources.Resources.Db_delete_selected_16
        Me.BatchDelSelectedTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchDelSelectedTSMI.Name = "BatchDelSelectedTSMI"
        Me.BatchDelSelectedTSMI.Size = New System.Drawing.Size(186, 22)
        Me.BatchDelSelectedTSMI.Text = "&Delete Selected"
        '
        'BatchDelEraseAllTSMI
        '
        Me.BatchDelEraseAllTSMI.Enabled = False
        Me.BatchDelEraseAllTSMI.Image = My.Resources.Resources.db_erase_16
        Me.BatchDelEraseAllTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchDelEraseAllTSMI.Name = "BatchDelEraseAllTSMI"
        Me.BatchDelEraseAllTSMI.Size = New System.Drawing.Size(186, 22)
        Me.BatchDelEraseAllTSMI.Text = "&Erase Database"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(223, 6)
        '
        'LookupWishlistItemTSMI
        '
        Me.LookupWishlistItemTSMI.Image = My.Resources.Resources.lookup_16
        Me.LookupWishlistItemTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LookupWishlistItemTSMI.Name = "LookupWishlistItemTSMI"
        Me.LookupWishlistItemTSMI.Size = New System.Drawing.Size(226, 22)
        Me.LookupWishlistItemTSMI.Text = "Lookup &Wishlist Item..."
        '
        'DupCheckTSMI
        '
        Me.DupCheckTSMI.Image = My.Resources.Resources.duplicates_16
        Me.DupCheckTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DupCheckTSMI.Name = "DupCheckTSMI"
        Me.DupCheckTSMI.Size = New System.Drawing.Size(226, 22)
        Me.DupCheckTSMI.Text = "&Find Duplicates..."
        '
        'ListCompContTSMI
        '
        Me.ListCompContTSMI.Image = My.Resources.Resources.Compilation_contents_16
        Me.ListCompContTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListCompContTSMI.Name = "ListCompContTSMI"
        Me.ListCompContTSMI.Size = New System.Drawing.Size(226, 22)
        Me.ListCompContTSMI.Text = "&List Compilation Contents"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(223, 6)
        '
        'BackupTSMI
        '
        Me.BackupTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DBBackupAllTSMI, Me.ToolStripSeparator28, Me.DBBackupMainTSMI, Me.DBBackupCustTSMI, Me.ToolStripSeparator31, Me.DBBackupSettingsTSMI})
        Me.BackupTSMI.Image = My.Resources.Resources.db_backup_16
        Me.BackupTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BackupTSMI.Name = "BackupTSMI"
        Me.BackupTSMI.Size = New System.Drawing.Size(226, 22)
        Me.BackupTSMI.Text = "Database Back&up"
        '
        'DBBackupAllTSMI
        '
        Me.DBBackupAllTSMI.Image = My.Resources.Resources.db_all_16
        Me.DBBackupAllTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DBBackupAllTSMI.Name = "DBBackupAllTSMI"
        Me.DBBackupAllTSMI.Size = New System.Drawing.Size(167, 22)
        Me.DBBackupAllTSMI.Text = "&All Databases"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(164, 6)
        '
        'DBBackupMainTSMI
        '
        Me.DBBackupMainTSMI.Image = My.Resources.Resources.db_main_16
        Me.DBBackupMainTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DBBackupMainTSMI.Name = "DBBackupMainTSMI"
        Me.DBBackupMainTSMI.Size = New System.Drawing.Size(167, 22)
        Me.DBBackupMainTSMI.Text = "&Main Database"
        '
        'DBBackupCustTSMI
        '
        Me.DBBackupCustTSMI.Image = My.Resources.Resources.Database_custom_16
        Me.DBBackupCustTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DBBackupCustTSMI.Name = "DBBackupCustTSMI"
        Me.DBBackupCustTSMI.Size = New System.Drawing.Size(167, 22)
        Me.DBBackupCustTSMI.Text = "&Custom Database"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(164, 6)
        '
        'DBBackupSettingsTSMI
        '
        Me.DBBackupSettingsTSMI.Image = My.Resources.Resources.settings_16
        Me.DBBackupSettingsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DBBackupSettingsTSMI.Name = "DBBackupSettingsTSMI"
        Me.DBBackupSettingsTSMI.Size = New System.Drawing.Size(167, 22)
        Me.DBBackupSettingsTSMI.Text = "&Settings"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpTSMI, Me.ToolStripSeparator3, Me.FeedbackTSMI, Me.ToolStripSeparator19, Me.WebTSMI, Me.ToolStripSeparator26, Me.ActivateTSMI, Me.ToolStripSeparator29, Me.UpdateTSMI, Me.ToolStripSeparator27, Me.AboutTSMI})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpTSMI
        '
        Me.HelpTSMI.Image = My.Resources.Resources.Help_16
        Me.HelpTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpTSMI.Name = "HelpTSMI"
        Me.HelpTSMI.Size = New System.Drawing.Size(236, 22)
        Me.HelpTSMI.Text = "&View Help"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(233, 6)
        '
        'FeedbackTSMI
        '
        Me.FeedbackTSMI.Image = My.Resources.Resources.feedback_16
        Me.FeedbackTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FeedbackTSMI.Name = "FeedbackTSMI"
        Me.FeedbackTSMI.Size = New System.Drawing.Size(236, 22)
        Me.FeedbackTSMI.Text = "&Feedback..."
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(233, 6)
        '
        'WebTSMI
        '
        Me.WebTSMI.Image = My.Resources.Resources.website_16
        Me.WebTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WebTSMI.Name = "WebTSMI"
        Me.WebTSMI.Size = New System.Drawing.Size(236, 22)
        Me.WebTSMI.Text = "Rendaro MediaManager &Website"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(233, 6)
        '
        'ActivateTSMI
        '
        Me.ActivateTSMI.Image = My.Resources.Resources.activate_16
        Me.ActivateTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ActivateTSMI.Name = "ActivateTSMI"
        Me.ActivateTSMI.Size = New System.Drawing.Size(236, 22)
        Me.ActivateTSMI.Text = "A&ctivate Product"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(233, 6)
        '
        'UpdateTSMI
        '
        Me.UpdateTSMI.Image = My.Resources.Resources.check_updates_16
        Me.UpdateTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UpdateTSMI.Name = "UpdateTSMI"
        Me.UpdateTSMI.Size = New System.Drawing.Size(236, 22)
        Me.UpdateTSMI.Text = "Check for &Updates"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(233, 6)
        '
        'AboutTSMI
        '
        Me.AboutTSMI.Image = My.Resources.Resources.about_16
        Me.AboutTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutTSMI.Name = "AboutTSMI"
        Me.AboutTSMI.Size = New System.Drawing.Size(236, 22)
        Me.AboutTSMI.Text = "&About Rendaro MediaManager"
        '
        'StatusStripMainForm
        '
        Me.StatusStripMainForm.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripMainForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusRecordsMain, Me.lblStatusFilterIndex, Me.lblStatusLoadMain, Me.lblStatusExportMain, Me.lblStatusCheckUpdate, Me.lblStatusEventWait})
        Me.StatusStripMainForm.Location = New System.Drawing.Point(0, 650)
        Me.StatusStripMainForm.Name = "StatusStripMainForm"
        Me.StatusStripMainForm.Size = New System.Drawing.Size(994, 22)
        Me.StatusStripMainForm.SizingGrip = False
        Me.StatusStripMainForm.TabIndex = 5
        '
        'lblStatusRecordsMain
        '
        Me.lblStatusRecordsMain.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblStatusRecordsMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusRecordsMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatusRecordsMain.Name = "lblStatusRecordsMain"
        Me.lblStatusRecordsMain.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusRecordsMain.ToolTipText = "Total records in selected database"
        '
        'lblStatusFilterIndex
        '
        Me.lblStatusFilterIndex.Name = "lblStatusFilterIndex"
        Me.lblStatusFilterIndex.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusLoadMain
        '
        Me.lblStatusLoadMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusLoadMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusLoadMain.Name = "lblStatusLoadMain"
        Me.lblStatusLoadMain.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusLoadMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusExportMain
        '
        Me.lblStatusExportMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusExportMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusExportMain.Name = "lblStatusExportMain"
        Me.lblStatusExportMain.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusExportMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusCheckUpdate
        '
        Me.lblStatusCheckUpdate.Name = "lblStatusCheckUpdate"
        Me.lblStatusCheckUpdate.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusEventWait
        '
        Me.lblStatusEventWait.Name = "lblStatusEventWait"
        Me.lblStatusEventWait.Size = New System.Drawing.Size(0, 17)
        '
        'dgvMain
        '
        Me.dgvMain.AllowUserToDeleteRows = False
        Me.dgvMain.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.dgvMain.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMain.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMain.ContextMenuStrip = Me.cmnuMainDGV
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMain.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMain.GridColor = System.Drawing.SystemColors.ControlLight
        Me.dgvMain.Location = New System.Drawing.Point(1, 130)
        Me.dgvMain.MultiSelect = False
        Me.dgvMain.Name = "dgvMain"
        Me.dgvMain.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMain.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvMain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMain.Size = New System.Drawing.Size(992, 519)
        Me.dgvMain.TabIndex = 3
        '
        'cmnuMainDGV
        '
        Me.cmnuMainDGV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuMainDGVCopyTitle, Me.cmnuMainDGVCopyAlbum, Me.ToolStripSeparator15, Me.cmnuMainDGVSearch, Me.ToolStripSeparator34, Me.cmnuMainDGVPlay, Me.cmnuMainDGVAddToList})
        Me.cmnuMainDGV.Name = "cmnuMainDGV"
        Me.cmnuMainDGV.Size = New System.Drawing.Size(194, 126)
        '
        'cmnuMainDGVCopyTitle
        '
        Me.cmnuMainDGVCopyTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmnuMainDGVCopyTitle.Image = My.Resources.Resources.copy_16
        Me.cmnuMainDGVCopyTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmnuMainDGVCopyTitle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuMainDGVCopyTitle.Name = "cmnuMainDGVCopyTitle"
        Me.cmnuMainDGVCopyTitle.Size = New System.Drawing.Size(193, 22)
        Me.cmnuMainDGVCopyTitle.Text = "Copy title/artist"
        Me.cmnuMainDGVCopyTitle.ToolTipText = "Copy title and artist information"
        '
        'cmnuMainDGVCopyAlbum
        '
        Me.cmnuMainDGVCopyAlbum.Image = My.Resources.Resources.copy_16
        Me.cmnuMainDGVCopyAlbum.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuMainDGVCopyAlbum.Name = "cmnuMainDGVCopyAlbum"
        Me.cmnuMainDGVCopyAlbum.Size = New System.Drawing.Size(193, 22)
        Me.cmnuMainDGVCopyAlbum.Text = "Copy album title"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(190, 6)
        '
        'cmnuMainDGVSearch
        '
        Me.cmnuMainDGVSearch.Image = My.Resources.Resources.websearch
        Me.cmnuMainDGVSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmnuMainDGVSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuMainDGVSearch.Name = "cmnuMainDGVSearch"
        Me.cmnuMainDGVSearch.Size = New System.Drawing.Size(193, 22)
        Me.cmnuMainDGVSearch.Text = "Search internet"
        Me.cmnuMainDGVSearch.ToolTipText = "Search internet for title and artist"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(190, 6)
        '
        'cmnuMainDGVPlay
        '
        Me.cmnuMainDGVPlay.Image = My.Resources.Resources.Play_16
        Me.cmnuMainDGVPlay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuMainDGVPlay.Name = "cmnuMainDGVPlay"
        Me.cmnuMainDGVPlay.Size = New System.Drawing.Size(193, 22)
        Me.cmnuMainDGVPlay.Text = "Play with Media Player"
        Me.cmnuMainDGVPlay.ToolTipText = "Play selected file with media player"
        '
        'cmnuMainDGVAddToList
        '
        Me.cmnuMainDGVAddToList.Image = My.Resources.Resources.playlist_add_16
        Me.cmnuMainDGVAddToList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuMainDGVAddToList.Name = "cmnuMainDGVAddToList"
        Me.cmnuMainDGVAddToList.Size = New System.Drawing.Size(193, 22)
        Me.cmnuMainDGVAddToList.Text = "Add to playlist"
        Me.cmnuMainDGVAddToList.ToolTipText = "Add selected file to media player list"
        '
        'PrintPreviewDialogMain
        '
        Me.PrintPreviewDialogMain.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogMain.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogMain.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogMain.Enabled = True
        Me.PrintPreviewDialogMain.Icon = CType(resources.GetObject("PrintPreviewDialogMain.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogMain.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialogMain.Visible = False
        '
        'PrintDialogMain
        '
        Me.PrintDialogMain.UseEXDialog = True
        '
        'OpenFileDialogMain
        '
        Me.OpenFileDialogMain.FileName = "OpenFileDialog1"
        '
        'tsbRecordAdd
        '
        Me.tsbRecordAdd.AutoSize = False
        Me.tsbRecordAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRecordAdd.Image = My.Resources.Resources.record_add_24
        Me.tsbRecordAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRecordAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRecordAdd.Name = "tsbRecordAdd"
        Me.tsbRecordAdd.Size = New System.Drawing.Size(35, 35)
        Me.tsbRecordAdd.ToolTipText = "Add a record"
        '
        'tsbRecordEdit
        '
        Me.tsbRecordEdit.AutoSize = False
        Me.tsbRecordEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRecordEdit.Image = My.Resources.Resources.record_edit_24
        Me.tsbRecordEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRecordEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRecordEdit.Name = "tsbRecordEdit"
        Me.tsbRecordEdit.Size = New System.Drawing.Size(35, 35)
        Me.tsbRecordEdit.ToolTipText = "Edit a record"
        '
        'tsbRecordDelete
        '
        Me.tsbRecordDelete.AutoSize = False
        Me.tsbRecordDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRecordDelete.Image = My.Resources.Resources.record_delete_24
        Me.tsbRecordDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRecordDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRecordDelete.Name = "tsbRecordDelete"
        Me.tsbRecordDelete.Size = New System.Drawing.Size(35, 35)
        Me.tsbRecordDelete.ToolTipText = "Delete a record"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 40)
        '
        'tsbExport
        '
        Me.tsbExport.AutoSize = False
        Me.tsbExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExport.Image = My.Resources.Resources.export_24
        Me.tsbExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Size = New System.Drawing.Size(35, 35)
        Me.tsbExport.ToolTipText = "Export records to a file format"
        '
        'tsbSort
        '
        Me.tsbSort.AutoSize = False
        Me.tsbSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSort.Image = My.Resources.Resources.Sort_24
        Me.tsbSort.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSort.Name = "tsbSort"
        Me.tsbSort.Size = New System.Drawing.Size(35, 35)
        Me.tsbSort.ToolTipText = "Custom sort records"
        '
        'tsbPrint
        '
        Me.tsbPrint.AutoSize = False
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.Print_24
        Me.tsbPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(35, 35)
        Me.tsbPrint.ToolTipText = "Print"
        '
        'tsbStatistics
        '
        Me.tsbStatistics.AutoSize = False
        Me.tsbStatistics.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStatistics.Image = My.Resources.Resources.stats_24
        Me.tsbStatistics.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStatistics.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatistics.Name = "tsbStatistics"
        Me.tsbStatistics.Size = New System.Drawing.Size(35, 35)
        Me.tsbStatistics.ToolTipText = "Statistics"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 40)
        '
        'tsbListMan
        '
        Me.tsbListMan.AutoSize = False
        Me.tsbListMan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbListMan.Image = My.Resources.Resources.List_manager_24
        Me.tsbListMan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbListMan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbListMan.Name = "tsbListMan"
        Me.tsbListMan.Size = New System.Drawing.Size(35, 35)
        Me.tsbListMan.ToolTipText = "Resource List Manager"
        '
        'tsbDownloadMan
        '
        Me.tsbDownloadMan.AutoSize = False
        Me.tsbDownloadMan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDownloadMan.Image = My.Resources.Resources.compr_media_man_24
        Me.tsbDownloadMan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDownloadMan.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDownloadMan.Name = "tsbDownloadMan"
        Me.tsbDownloadMan.Size = New System.Drawing.Size(35, 35)
        Me.tsbDownloadMan.ToolTipText = "Compressed Media Manager"
        '
        'tsbBatchEdit
        '
        Me.tsbBatchEdit.AutoSize = False
        Me.tsbBatchEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBatchEdit.Image = My.Resources.Resources.batch_edit_24
        Me.tsbBatchEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchEdit.Name = "tsbBatchEdit"
        Me.tsbBatchEdit.Size = New System.Drawing.Size(35, 35)
        Me.tsbBatchEdit.ToolTipText = "Batch Editor"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 40)
        '
        'tsbWishLookup
        '
        Me.tsbWishLookup.AutoSize = False
        Me.tsbWishLookup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbWishLookup.Image = My.Resources.Resources.lookup_24
        Me.tsbWishLookup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbWishLookup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWishLookup.Name = "tsbWishLookup"
        Me.tsbWishLookup.Size = New System.Drawing.Size(35, 35)
        Me.tsbWishLookup.ToolTipText = "Wishlist record lookup"
        '
        'tsbDupCheck
        '
        Me.tsbDupCheck.AutoSize = False
        Me.tsbDupCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDupCheck.Image = My.Resources.Resources.duplicates_24
        Me.tsbDupCheck.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDupCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDupCheck.Name = "tsbDupCheck"
        Me.tsbDupCheck.Size = New System.Drawing.Size(35, 35)
        Me.tsbDupCheck.ToolTipText = "Find duplicates in compressed audio and video databases"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.BackColor = System.Drawing.Color.Gainsboro
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 40)
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 40)
        '
        'tsbHelp
        '
        Me.tsbHelp.AutoSize = False
        Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelp.Image = My.Resources.Resources.Help_24
        Me.tsbHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(35, 35)
        Me.tsbHelp.ToolTipText = "Help"
        '
        'tsbCustDB
        '
        Me.tsbCustDB.AutoSize = False
        Me.tsbCustDB.AutoToolTip = False
        Me.tsbCustDB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCustDB.Image = My.Resources.Resources.Db_custom_man_24
        Me.tsbCustDB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCustDB.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCustDB.Name = "tsbCustDB"
        Me.tsbCustDB.Size = New System.Drawing.Size(35, 35)
        Me.tsbCustDB.ToolTipText = "Custom Database Manager"
        '
        'tstextFind
        '
        Me.tstextFind.AutoSize = False
        Me.tstextFind.BackColor = System.Drawing.SystemColors.Window
        Me.tstextFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tstextFind.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tstextFind.ForeColor = System.Drawing.Color.DimGray
        Me.tstextFind.Name = "tstextFind"
        Me.tstextFind.Size = New System.Drawing.Size(120, 25)
        Me.tstextFind.Text = "Search..."
        '
        'tsbExit
        '
        Me.tsbExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbExit.AutoSize = False
        Me.tsbExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExit.Image = My.Resources.Resources.exit_24
        Me.tsbExit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Size = New System.Drawing.Size(35, 35)
        Me.tsbExit.ToolTipText = "Exit Rendaro MediaManager"
        '
        'tssbFind
        '
        Me.tssbFind.AutoSize = False
        Me.tssbFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssbFind.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFindSimilar, Me.tsmiFindExact, Me.tsmiFindEqual, Me.ToolStripSeparator18, Me.tsmiSearchCustomDB, Me.ToolStripSeparator24, Me.tsmiAdvSearch, Me.ToolStripSeparator32, Me.tsmiQuickSearch})
        Me.tssbFind.Image = My.Resources.Resources.search_24
        Me.tssbFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbFind.Name = "tssbFind"
        Me.tssbFind.Size = New System.Drawing.Size(40, 37)
        Me.tssbFind.ToolTipText = "Search all databases"
        '
        'tsmiFindSimilar
        '
        Me.tsmiFindSimilar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFindSimilar.Name = "tsmiFindSimilar"
        Me.tsmiFindSimilar.Size = New System.Drawing.Size(237, 22)
        Me.tsmiFindSimilar.Text = "&Not Case Sensitive"
        Me.tsmiFindSimilar.ToolTipText = "Find records containing similar phrases"
        '
        'tsmiFindExact
        '
        Me.tsmiFindExact.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFindExact.Name = "tsmiFindExact"
        Me.tsmiFindExact.Size = New System.Drawing.Size(237, 22)
        Me.tsmiFindExact.Text = "&Case Sensitive"
        Me.tsmiFindExact.ToolTipText = "Find records containing the exact phrase"
        '
        'tsmiFindEqual
        '
        Me.tsmiFindEqual.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiFindEqual.Name = "tsmiFindEqual"
        Me.tsmiFindEqual.Size = New System.Drawing.Size(237, 22)
        Me.tsmiFindEqual.Text = "&Whole Words Only"
        Me.tsmiFindEqual.ToolTipText = "Find records equal to the phrase"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(234, 6)
        '
        'tsmiSearchCustomDB
        '
        Me.tsmiSearchCustomDB.Enabled = False
        Me.tsmiSearchCustomDB.Image = My.Resources.Resources.search_db_custom_16
        Me.tsmiSearchCustomDB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiSearchCustomDB.Name = "tsmiSearchCustomDB"
        Me.tsmiSearchCustomDB.Size = New System.Drawing.Size(237, 22)
        Me.tsmiSearchCustomDB.Text = "Search C&ustom Databases"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(234, 6)
        '
        'tsmiAdvSearch
        '
        Me.tsmiAdvSearch.Image = My.Resources.Resources.search_adv_16
        Me.tsmiAdvSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAdvSearch.Name = "tsmiAdvSearch"
        Me.tsmiAdvSearch.Size = New System.Drawing.Size(237, 22)
        Me.tsmiAdvSearch.Text = "&Advanced Search"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(234, 6)
        '
        'tsmiQuickSearch
        '
        Me.tsmiQuickSearch.Enabled = False
        Me.tsmiQuickSearch.Name = "tsmiQuickSearch"
        Me.tsmiQuickSearch.Size = New System.Drawing.Size(237, 22)
        Me.tsmiQuickSearch.Text = "Quick Search Current Database"
        '
        'ToolStripMainForm
        '
        Me.ToolStripMainForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripMainForm.AutoSize = False
        Me.ToolStripMainForm.BackColor = System.Drawing.Color.LightGray
        Me.ToolStripMainForm.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripMainForm.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMainForm.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripMainForm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.tssbOpen, Me.ToolStripSeparator22, Me.tsbRecordAdd, Me.tsbRecordEdit, Me.tsbRecordDelete, Me.ToolStripSeparator5, Me.tsbExport, Me.tsbSort, Me.tsbPrint, Me.tsbStatistics, Me.ToolStripSeparator6, Me.tssbOptions, Me.ToolStripSeparator8, Me.tsbListMan, Me.tsbDownloadMan, Me.tsbCustDB, Me.tsbBatchEdit, Me.tssbBatchDelete, Me.ToolStripSeparator17, Me.tsbWishLookup, Me.tsbListCompContents, Me.tsbDupCheck, Me.tsbPlay, Me.ToolStripSeparator9, Me.tsbDBBackup, Me.ToolStripSeparator14, Me.tsbHelp, Me.ToolStripSeparator23, Me.tstextFind, Me.ToolStripButton2, Me.tsbExit, Me.tssbFind})
        Me.ToolStripMainForm.Location = New System.Drawing.Point(0, 90)
        Me.ToolStripMainForm.Name = "ToolStripMainForm"
        Me.ToolStripMainForm.Size = New System.Drawing.Size(996, 40)
        Me.ToolStripMainForm.TabIndex = 18
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.AutoToolTip = False
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Enabled = False
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(10, 37)
        '
        'tssbOpen
        '
        Me.tssbOpen.AutoSize = False
        Me.tssbOpen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tssbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssbOpen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiVACD, Me.tsmiCD, Me.tsmiDVD, Me.tsmiLP, Me.tsmiCassette, Me.tsmiCompressed, Me.tsmiWishlist, Me.ToolStripSeparator21, Me.tsmiCustomDB})
        Me.tssbOpen.Image = My.Resources.Resources.open_file_24
        Me.tssbOpen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbOpen.Name = "tssbOpen"
        Me.tssbOpen.Size = New System.Drawing.Size(40, 37)
        Me.tssbOpen.ToolTipText = "Open a database"
        '
        'tsmiVACD
        '
        Me.tsmiVACD.Font = New System.Drawing.Font("Segoe UI Light", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiVACD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiVACD.Image = My.Resources.Resources.va_artists_32
        Me.tsmiVACD.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiVACD.Name = "tsmiVACD"
        Me.tsmiVACD.Size = New System.Drawing.Size(277, 38)
        Me.tsmiVACD.Text = "VA CD Collection Track Index"
        Me.tsmiVACD.ToolTipText = "A collection of songs on various artists compilations"
        '
        'tsmiCD
        '
        Me.tsmiCD.BackColor = System.Drawing.SystemColors.Control
        Me.tsmiCD.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsmiCD.Image = My.Resources.Resources.cd_32
        Me.tsmiCD.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCD.Name = "tsmiCD"
        Me.tsmiCD.Size = New System.Drawing.Size(277, 38)
        Me.tsmiCD.Text = "CD Collection"
        Me.tsmiCD.ToolTipText = "A collection of cd's"
        '
        'tsmiDVD
        '
        Me.tsmiDVD.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiDVD.Image = My.Resources.Resources.dvd_32
        Me.tsmiDVD.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDVD.Name = "tsmiDVD"
        Me.tsmiDVD.Size = New System.Drawing.Size(277, 38)
        Me.tsmiDVD.Text = "Video Disc Collection"
        Me.tsmiDVD.ToolTipText = "A collection of video discs like dvd, blu-ray, etc."
        '
        'tsmiLP
        '
        Me.tsmiLP.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiLP.Image = My.Resources.Resources.lp_record_32
        Me.tsmiLP.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiLP.Name = "tsmiLP"
        Me.tsmiLP.Size = New System.Drawing.Size(277, 38)
        Me.tsmiLP.Text = "Vinyl Record Collection"
        Me.tsmiLP.ToolTipText = "A collection of long play vinyl records"
        '
        'tsmiCassette
        '
        Me.tsmiCassette.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiCassette.Image = My.Resources.Resources.cassette_32
        Me.tsmiCassette.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCassette.Name = "tsmiCassette"
        Me.tsmiCassette.Size = New System.Drawing.Size(277, 38)
        Me.tsmiCassette.Text = "Cassette Collection"
        Me.tsmiCassette.ToolTipText = "A collection of cassettes, original and custom"
        '
        'tsmiCompressed
        '
        Me.tsmiCompressed.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiCompressed.Image = My.Resources.Resources.compressed_media_32
        Me.tsmiCompressed.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCompressed.Name = "tsmiCompressed"
        Me.tsmiCompressed.Size = New System.Drawing.Size(277, 38)
        Me.tsmiCompressed.Text = "Compressed Media Collection"
        Me.tsmiCompressed.ToolTipText = "A collection of compressed format music and video, ripped or downloaded"
        '
        'tsmiWishlist
        '
        Me.tsmiWishlist.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiWishlist.Image = My.Resources.Resources.wishlist_32
        Me.tsmiWishlist.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiWishlist.Name = "tsmiWishlist"
        Me.tsmiWishlist.Size = New System.Drawing.Size(277, 38)
        Me.tsmiWishlist.Text = "Wishlist Collection"
        Me.tsmiWishlist.ToolTipText = "A collection of wishlists"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(274, 6)
        '
        'tsmiCustomDB
        '
        Me.tsmiCustomDB.Font = New System.Drawing.Font("Segoe UI Light", 11.25!)
        Me.tsmiCustomDB.Image = My.Resources.Resources.Database_custom_32
        Me.tsmiCustomDB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCustomDB.Name = "tsmiCustomDB"
        Me.tsmiCustomDB.Size = New System.Drawing.Size(277, 38)
        Me.tsmiCustomDB.Text = "Custom Database Collection"
        Me.tsmiCustomDB.ToolTipText = "Create and manage your personal databases"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 40)
        '
        'tssbOptions
        '
        Me.tssbOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssbOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCatNum, Me.tsmiWLEliminate, Me.tsmiCassToDisc, Me.tsmiVACheck})
        Me.tssbOptions.Image = My.Resources.Resources.options_24
        Me.tssbOptions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbOptions.Name = "tssbOptions"
        Me.tssbOptions.Size = New System.Drawing.Size(40, 37)
        Me.tssbOptions.ToolTipText = "Tools and Options"
        '
        'tsmiCatNum
        '
        Me.tsmiCatNum.Image = My.Resources.Resources.missing_catnr_16
        Me.tsmiCatNum.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCatNum.Name = "tsmiCatNum"
        Me.tsmiCatNum.Size = New System.Drawing.Size(206, 22)
        Me.tsmiCatNum.Text = "&Catalog Number Status..."
        '
        'tsmiWLEliminate
        '
        Me.tsmiWLEliminate.Image = My.Resources.Resources.Wishlist_eliminate_16
        Me.tsmiWLEliminate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiWLEliminate.Name = "tsmiWLEliminate"
        Me.tsmiWLEliminate.Size = New System.Drawing.Size(206, 22)
        Me.tsmiWLEliminate.Text = "Wishlist &Eliminator..."
        '
        'tsmiCassToDisc
        '
        Me.tsmiCassToDisc.Image = My.Resources.Resources.cass_to_disc_16
        Me.tsmiCassToDisc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCassToDisc.Name = "tsmiCassToDisc"
        Me.tsmiCassToDisc.Size = New System.Drawing.Size(206, 22)
        Me.tsmiCassToDisc.Text = "Cassette to Disc &Status..."
        '
        'tsmiVACheck
        '
        Me.tsmiVACheck.Image = My.Resources.Resources.Va_compsong_check_16
        Me.tsmiVACheck.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiVACheck.Name = "tsmiVACheck"
        Me.tsmiVACheck.Size = New System.Drawing.Size(206, 22)
        Me.tsmiVACheck.Text = "&VA Compilation Check..."
        '
        'tssbBatchDelete
        '
        Me.tssbBatchDelete.AutoSize = False
        Me.tssbBatchDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssbBatchDelete.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBatchDelActivate, Me.tsmiBatchDelCancel, Me.ToolStripSeparator36, Me.tsmiBatchDelSelected, Me.tsmiBatchDelEraseAll})
        Me.tssbBatchDelete.Image = My.Resources.Resources.batch_delete_24
        Me.tssbBatchDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbBatchDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbBatchDelete.Name = "tssbBatchDelete"
        Me.tssbBatchDelete.Size = New System.Drawing.Size(40, 37)
        Me.tssbBatchDelete.ToolTipText = "Batch Delete"
        '
        'tsmiBatchDelActivate
        '
        Me.tsmiBatchDelActivate.Image = My.Resources.Resources.ok_16
        Me.tsmiBatchDelActivate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiBatchDelActivate.Name = "tsmiBatchDelActivate"
        Me.tsmiBatchDelActivate.Size = New System.Drawing.Size(199, 22)
        Me.tsmiBatchDelActivate.Text = "&Activate Batch Delete"
        '
        'tsmiBatchDelCancel
        '
        Me.tsmiBatchDelCancel.Enabled = False
        Me.tsmiBatchDelCancel.Image = My.Resources.Resources.cancel_16
        Me.tsmiBatchDelCancel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiBatchDelCancel.Name = "tsmiBatchDelCancel"
        Me.tsmiBatchDelCancel.Size = New System.Drawing.Size(199, 22)
        Me.tsmiBatchDelCancel.Text = "&Cancel Batch Delete"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(196, 6)
        '
        'tsmiBatchDelSelected
        '
        Me.tsmiBatchDelSelected.Enabled = False
        Me.tsmiBatchDelSelected.Image = My.Resources.Resources.Db_delete_selected_16
        Me.tsmiBatchDelSelected.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiBatchDelSelected.Name = "tsmiBatchDelSelected"
        Me.tsmiBatchDelSelected.Size = New System.Drawing.Size(199, 22)
        Me.tsmiBatchDelSelected.Text = "&Delete Selected Records"
        '
        'tsmiBatchDelEraseAll
        '
        Me.tsmiBatchDelEraseAll.Enabled = False
        Me.tsmiBatchDelEraseAll.Image = My.Resources.Resources.db_erase_16
        Me.tsmiBatchDelEraseAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiBatchDelEraseAll.Name = "tsmiBatchDelEraseAll"
        Me.tsmiBatchDelEraseAll.Size = New System.Drawing.Size(199, 22)
        Me.tsmiBatchDelEraseAll.Text = "&Erase Database"
        '
        'tsbListCompContents
        '
        Me.tsbListCompContents.AutoSize = False
        Me.tsbListCompContents.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbListCompContents.Image = My.Resources.Resources.Compilation_contents_24
        Me.tsbListCompContents.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbListCompContents.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbListCompContents.Name = "tsbListCompContents"
        Me.tsbListCompContents.Size = New System.Drawing.Size(35, 35)
        Me.tsbListCompContents.ToolTipText = "List compilation album contents"
        '
        'tsbPlay
        '
        Me.tsbPlay.AutoSize = False
        Me.tsbPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPlay.Image = My.Resources.Resources.Play_24
        Me.tsbPlay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPlay.Name = "tsbPlay"
        Me.tsbPlay.Size = New System.Drawing.Size(35, 35)
        Me.tsbPlay.ToolTipText = "Play all with Media Player"
        '
        'tsbDBBackup
        '
        Me.tsbDBBackup.BackColor = System.Drawing.Color.LightGray
        Me.tsbDBBackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDBBackup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDBAll, Me.ToolStripSeparator25, Me.tsmiDBMain, Me.tsmiDBCustom, Me.ToolStripSeparator30, Me.tsmiBackupSettings})
        Me.tsbDBBackup.Image = My.Resources.Resources.db_backup_24
        Me.tsbDBBackup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDBBackup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDBBackup.Name = "tsbDBBackup"
        Me.tsbDBBackup.Size = New System.Drawing.Size(40, 37)
        Me.tsbDBBackup.ToolTipText = "Backup one or all databases"
        '
        'tsmiDBAll
        '
        Me.tsmiDBAll.Image = My.Resources.Resources.db_all_16
        Me.tsmiDBAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDBAll.Name = "tsmiDBAll"
        Me.tsmiDBAll.Size = New System.Drawing.Size(167, 22)
        Me.tsmiDBAll.Text = "&All Databases"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(164, 6)
        '
        'tsmiDBMain
        '
        Me.tsmiDBMain.Image = My.Resources.Resources.db_main_16
        Me.tsmiDBMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDBMain.Name = "tsmiDBMain"
        Me.tsmiDBMain.Size = New System.Drawing.Size(167, 22)
        Me.tsmiDBMain.Text = "&Main Database"
        '
        'tsmiDBCustom
        '
        Me.tsmiDBCustom.Image = My.Resources.Resources.Database_custom_16
        Me.tsmiDBCustom.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDBCustom.Name = "tsmiDBCustom"
        Me.tsmiDBCustom.Size = New System.Drawing.Size(167, 22)
        Me.tsmiDBCustom.Text = "&Custom Database"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(164, 6)
        '
        'tsmiBackupSettings
        '
        Me.tsmiBackupSettings.Image = My.Resources.Resources.settings_16
        Me.tsmiBackupSettings.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiBackupSettings.Name = "tsmiBackupSettings"
        Me.tsmiBackupSettings.Size = New System.Drawing.Size(167, 22)
        Me.tsmiBackupSettings.Text = "&Settings"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 40)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.AutoToolTip = False
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Enabled = False
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(10, 37)
        '
        'ToolStripButtonSpaceRight
        '
        Me.ToolStripButtonSpaceRight.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButtonSpaceRight.AutoSize = False
        Me.ToolStripButtonSpaceRight.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripButtonSpaceRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSpaceRight.Enabled = False
        Me.ToolStripButtonSpaceRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSpaceRight.Name = "ToolStripButtonSpaceRight"
        Me.ToolStripButtonSpaceRight.Size = New System.Drawing.Size(10, 64)
        Me.ToolStripButtonSpaceRight.Text = "ToolStripButton5"
        '
        'lblLoadedDB
        '
        Me.lblLoadedDB.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblLoadedDB.AutoSize = False
        Me.lblLoadedDB.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadedDB.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblLoadedDB.Image = My.Resources.Resources.AMM_main_watermark_48
        Me.lblLoadedDB.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLoadedDB.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblLoadedDB.Name = "lblLoadedDB"
        Me.lblLoadedDB.Size = New System.Drawing.Size(550, 50)
        Me.lblLoadedDB.Text = ""
        Me.lblLoadedDB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripButtonSpaceLeft
        '
        Me.ToolStripButtonSpaceLeft.AutoSize = False
        Me.ToolStripButtonSpaceLeft.AutoToolTip = False
        Me.ToolStripButtonSpaceLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSpaceLeft.Enabled = False
        Me.ToolStripButtonSpaceLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSpaceLeft.Name = "ToolStripButtonSpaceLeft"
        Me.ToolStripButtonSpaceLeft.Size = New System.Drawing.Size(10, 64)
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripMain.AutoSize = False
        Me.ToolStripMain.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStripMain.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonSpaceRight, Me.lblLoadedDB, Me.ToolStripButtonSpaceLeft, Me.tslAppIcon, Me.tslAppLogo})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 25)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(996, 65)
        Me.ToolStripMain.TabIndex = 19
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'tslAppIcon
        '
        Me.tslAppIcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslAppIcon.ForeColor = System.Drawing.Color.SteelBlue
        Me.tslAppIcon.Image = My.Resources.Resources.Rendaro_logo_transp_back_about__alt_
        Me.tslAppIcon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslAppIcon.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslAppIcon.Name = "tslAppIcon"
        Me.tslAppIcon.Size = New System.Drawing.Size(48, 62)
        Me.tslAppIcon.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tslAppLogo
        '
        Me.tslAppLogo.Image = My.Resources.Resources.medman_logo_glow_for_mainform
        Me.tslAppLogo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslAppLogo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslAppLogo.Name = "tslAppLogo"
        Me.tslAppLogo.Size = New System.Drawing.Size(256, 62)
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(994, 672)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.ToolStripMainForm)
        Me.Controls.Add(Me.dgvMain)
        Me.Controls.Add(Me.StatusStripMainForm)
        Me.Controls.Add(Me.MenuStripMainForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        Me.MenuStripMainForm.ResumeLayout(False)
        Me.MenuStripMainForm.PerformLayout()
        Me.StatusStripMainForm.ResumeLayout(False)
        Me.StatusStripMainForm.PerformLayout()
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuMainDGV.ResumeLayout(False)
        Me.ToolStripMainForm.ResumeLayout(False)
        Me.ToolStripMainForm.PerformLayout()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
