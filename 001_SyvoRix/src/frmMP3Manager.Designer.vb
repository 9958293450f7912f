Partial Class frmMP3Manager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStripDownloadMan = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3OpenTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP3ExportTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.WordDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelWorkbookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP3CloseTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3SwitchDBTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3AudioDBOpenTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3VideoDBOpenTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP3SearchTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3SelectAllTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3ImportTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP3TagsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3PlayTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3AddToListTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP3EraseTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3EraseAudioTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3EraseVideoTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3EraseRejectsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3AudioRejectsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3DuplicatesTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3ExceptionsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3HelpTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP3AboutAudioFileFormatsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3AboutVideoFileFormatsTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP3AboutTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDownload = New System.Windows.Forms.ToolStrip()
        Me.tsbMP3Space1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbMP3Space2 = New System.Windows.Forms.ToolStripButton()
        Me.tslDLMain = New System.Windows.Forms.ToolStripLabel()
        Me.tslDLMedium = New System.Windows.Forms.ToolStripLabel()
        Me.tsbDMSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsbDMReset = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDMSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.tsbDMImport = New System.Windows.Forms.ToolStripButton()
        Me.tsbDMExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDMTags = New System.Windows.Forms.ToolStripButton()
        Me.tsbDMPlay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tssbDMSwitch = New System.Windows.Forms.ToolStripSplitButton()
        Me.SwitchAudioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssbDMErase = New System.Windows.Forms.ToolStripSplitButton()
        Me.EraseAudioDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EraseVideoDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EraseRejectsDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStripDownloadMan = New System.Windows.Forms.StatusStrip()
        Me.lblStatusMP3BarDataType = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusMP3BarFileCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusMP3BarSelect = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusMP3General = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusMP3Load = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusMP3ExportDownload = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusMP3Error = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainerDownload = New System.Windows.Forms.SplitContainer()
        Me.lblMP3Search = New System.Windows.Forms.Label()
        Me.cbMP3Path = New System.Windows.Forms.ComboBox()
        Me.btnMP3Desktop = New System.Windows.Forms.Button()
        Me.btnMP3MyDocs = New System.Windows.Forms.Button()
        Me.btnMP3MyMusic = New System.Windows.Forms.Button()
        Me.btnMP3MyVideo = New System.Windows.Forms.Button()
        Me.btnMP3MyComputer = New System.Windows.Forms.Button()
        Me.treeviewMP3Manager = New System.Windows.Forms.TreeView()
        Me.checkMP3SubFolder = New System.Windows.Forms.CheckBox()
        Me.lblMP3FormatAudio = New System.Windows.Forms.Label()
        Me.cbMP3FormatAud = New System.Windows.Forms.ComboBox()
        Me.lblMP3FormatVideo = New System.Windows.Forms.Label()
        Me.cbMP3FormatVid = New System.Windows.Forms.ComboBox()
        Me.checkMP3FileExt = New System.Windows.Forms.CheckBox()
        Me.txtMP3FileExt = New System.Windows.Forms.TextBox()
        Me.pnlMP3Char = New System.Windows.Forms.Panel()
        Me.listMP3Char = New System.Windows.Forms.ListBox()
        Me.btnMP3CharPnlSelect = New System.Windows.Forms.Button()
        Me.btnMP3CharPnlClear = New System.Windows.Forms.Button()
        Me.btnMP3CharPnlClose = New System.Windows.Forms.Button()
        Me.lblDLInfoType = New System.Windows.Forms.Label()
        Me.lblMP3ImportAs = New System.Windows.Forms.Label()
        Me.optbtnMP3ImportTag = New System.Windows.Forms.RadioButton()
        Me.optbtnMP3ImportFile = New System.Windows.Forms.RadioButton()
        Me.checkMP3Overwrite = New System.Windows.Forms.CheckBox()
        Me.checkMP3RemStr = New System.Windows.Forms.CheckBox()
        Me.txtMP3RemStr = New System.Windows.Forms.TextBox()
        Me.pbAboutRemString = New System.Windows.Forms.PictureBox()
        Me.checkMP3RemFirst = New System.Windows.Forms.CheckBox()
        Me.txtMP3RemFirst = New System.Windows.Forms.TextBox()
        Me.checkMP3RemLead = New System.Windows.Forms.CheckBox()
        Me.checkMP3RemSpecChar = New System.Windows.Forms.CheckBox()
        Me.btnMP3CharList = New System.Windows.Forms.Button()
        Me.linkMP3Exceptions = New System.Windows.Forms.LinkLabel()
        Me.checkMP3ReplaceChar = New System.Windows.Forms.CheckBox()
        Me.txtMP3ReplaceThis = New System.Windows.Forms.TextBox()
        Me.txtMP3ReplaceWith = New System.Windows.Forms.TextBox()
        Me.checkMP3ReplaceUnderscore = New System.Windows.Forms.CheckBox()
        Me.checkMP3UseArtist = New System.Windows.Forms.CheckBox()
        Me.cbMP3UseArtist = New System.Windows.Forms.ComboBox()
        Me.lblMP3AlbumArtist = New System.Windows.Forms.Label()
        Me.txtMP3AlbumArtist = New System.Windows.Forms.TextBox()
        Me.lblMP3AlbumTitle = New System.Windows.Forms.Label()
        Me.txtMP3AlbumTitle = New System.Windows.Forms.TextBox()
        Me.lblMP3BitRate = New System.Windows.Forms.Label()
        Me.cbMP3BitRate = New System.Windows.Forms.ComboBox()
        Me.lblMP3BitUnit = New System.Windows.Forms.Label()
        Me.cbMP3BitUnit = New System.Windows.Forms.ComboBox()
        Me.lblMP3Era = New System.Windows.Forms.Label()
        Me.cbMP3Era = New System.Windows.Forms.ComboBox()
        Me.btnMP3NewEra = New System.Windows.Forms.Button()
        Me.lblMP3Genre = New System.Windows.Forms.Label()
        Me.cbMP3Genre = New System.Windows.Forms.ComboBox()
        Me.lblMP3Year = New System.Windows.Forms.Label()
        Me.cbMP3Year = New System.Windows.Forms.ComboBox()
        Me.cbMP3VidCat = New System.Windows.Forms.ComboBox()
        Me.dgvMP3 = New System.Windows.Forms.DataGridView()
        Me.cmnuMP3DGV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiMP3ContextPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMP3ContextAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiMP3ContextTags = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMP3ContextSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTipMP3Manager = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageListMP3Manager = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialogDownload = New System.Windows.Forms.FolderBrowserDialog()
        Me.BackgroundWorkerFindFiles = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerImportFile = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerImportTag = New System.ComponentModel.BackgroundWorker()
        Me.MenuStripDownloadMan.SuspendLayout()
        Me.ToolStripDownload.SuspendLayout()
        Me.StatusStripDownloadMan.SuspendLayout()
        CType(Me.SplitContainerDownload, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerDownload.Panel1.SuspendLayout()
        Me.SplitContainerDownload.Panel2.SuspendLayout()
        Me.SplitContainerDownload.SuspendLayout()
        Me.pnlMP3Char.SuspendLayout()
        CType(Me.pbAboutRemString, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMP3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuMP3DGV.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStripDownloadMan
        '
        Me.MenuStripDownloadMan.BackColor = System.Drawing.Color.LightGray
        Me.MenuStripDownloadMan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DataToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStripDownloadMan.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripDownloadMan.Name = "MenuStripDownloadMan"
        Me.MenuStripDownloadMan.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStripDownloadMan.TabIndex = 0
        Me.MenuStripDownloadMan.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP3OpenTSMI, Me.ToolStripSeparator1, Me.MP3ExportTSMI, Me.ToolStripSeparator2, Me.MP3CloseTSMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'MP3OpenTSMI
        '
        Me.MP3OpenTSMI.Image = My.Resources.Resources.open_file_16
        Me.MP3OpenTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3OpenTSMI.Name = "MP3OpenTSMI"
        Me.MP3OpenTSMI.Size = New System.Drawing.Size(230, 22)
        Me.MP3OpenTSMI.Text = "&Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(227, 6)
        '
        'MP3ExportTSMI
        '
        Me.MP3ExportTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WordDocumentToolStripMenuItem, Me.ExcelWorkbookToolStripMenuItem, Me.TextFileToolStripMenuItem})
        Me.MP3ExportTSMI.Enabled = False
        Me.MP3ExportTSMI.Image = My.Resources.Resources.export_16
        Me.MP3ExportTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3ExportTSMI.Name = "MP3ExportTSMI"
        Me.MP3ExportTSMI.Size = New System.Drawing.Size(230, 22)
        Me.MP3ExportTSMI.Text = "&Export"
        Me.MP3ExportTSMI.ToolTipText = "Export the listed records"
        '
        'WordDocumentToolStripMenuItem
        '
        Me.WordDocumentToolStripMenuItem.Image = My.Resources.Resources.word_16
        Me.WordDocumentToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WordDocumentToolStripMenuItem.Name = "WordDocumentToolStripMenuItem"
        Me.WordDocumentToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.WordDocumentToolStripMenuItem.Text = "&Word Document"
        '
        'ExcelWorkbookToolStripMenuItem
        '
        Me.ExcelWorkbookToolStripMenuItem.Image = My.Resources.Resources.excel_16
        Me.ExcelWorkbookToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcelWorkbookToolStripMenuItem.Name = "ExcelWorkbookToolStripMenuItem"
        Me.ExcelWorkbookToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ExcelWorkbookToolStripMenuItem.Text = "&Excel Workbook"
        '
        'TextFileToolStripMenuItem
        '
        Me.TextFileToolStripMenuItem.Image = My.Resources.Resources.text_16
        Me.TextFileToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextFileToolStripMenuItem.Name = "TextFileToolStripMenuItem"
        Me.TextFileToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.TextFileToolStripMenuItem.Text = "&Text File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(227, 6)
        '
        'MP3CloseTSMI
        '
        Me.MP3CloseTSMI.Image = My.Resources.Resources.Close_Box_Red_16
        Me.MP3CloseTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3CloseTSMI.Name = "MP3CloseTSMI"
        Me.MP3CloseTSMI.Size = New System.Drawing.Size(230, 22)
        Me.MP3CloseTSMI.Text = "&Close Compressed Media Manager"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP3SwitchDBTSMI, Me.ToolStripSeparator4, Me.MP3SearchTSMI, Me.MP3SelectAllTSMI, Me.MP3ImportTSMI, Me.ToolStripSeparator5, Me.MP3TagsTSMI, Me.MP3PlayTSMI, Me.MP3AddToListTSMI, Me.ToolStripSeparator6, Me.MP3EraseTSMI})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "&Data"
        '
        'MP3SwitchDBTSMI
        '
        Me.MP3SwitchDBTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP3AudioDBOpenTSMI, Me.MP3VideoDBOpenTSMI})
        Me.MP3SwitchDBTSMI.Image = My.Resources.Resources.compressed_media_16
        Me.MP3SwitchDBTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3SwitchDBTSMI.Name = "MP3SwitchDBTSMI"
        Me.MP3SwitchDBTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3SwitchDBTSMI.Text = "S&witch Database"
        '
        'MP3AudioDBOpenTSMI
        '
        Me.MP3AudioDBOpenTSMI.Name = "MP3AudioDBOpenTSMI"
        Me.MP3AudioDBOpenTSMI.Size = New System.Drawing.Size(140, 22)
        Me.MP3AudioDBOpenTSMI.Text = "&Audio Index"
        Me.MP3AudioDBOpenTSMI.ToolTipText = "Open the compressed audio index"
        '
        'MP3VideoDBOpenTSMI
        '
        Me.MP3VideoDBOpenTSMI.Name = "MP3VideoDBOpenTSMI"
        Me.MP3VideoDBOpenTSMI.Size = New System.Drawing.Size(140, 22)
        Me.MP3VideoDBOpenTSMI.Text = "&Video Index"
        Me.MP3VideoDBOpenTSMI.ToolTipText = "Open the compressed video index"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'MP3SearchTSMI
        '
        Me.MP3SearchTSMI.Image = My.Resources.Resources.search_16
        Me.MP3SearchTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3SearchTSMI.Name = "MP3SearchTSMI"
        Me.MP3SearchTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3SearchTSMI.Text = "&Search"
        Me.MP3SearchTSMI.ToolTipText = "Find the media files in the search folder"
        '
        'MP3SelectAllTSMI
        '
        Me.MP3SelectAllTSMI.Enabled = False
        Me.MP3SelectAllTSMI.Image = My.Resources.Resources.Select_all_16
        Me.MP3SelectAllTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3SelectAllTSMI.Name = "MP3SelectAllTSMI"
        Me.MP3SelectAllTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3SelectAllTSMI.Text = "Select &All"
        Me.MP3SelectAllTSMI.ToolTipText = "Select all listed files"
        '
        'MP3ImportTSMI
        '
        Me.MP3ImportTSMI.Enabled = False
        Me.MP3ImportTSMI.Name = "MP3ImportTSMI"
        Me.MP3ImportTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3ImportTSMI.Text = "&Import"
        Me.MP3ImportTSMI.ToolTipText = "Import the selected files"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(177, 6)
        '
        'MP3TagsTSMI
        '
        Me.MP3TagsTSMI.Enabled = False
        Me.MP3TagsTSMI.Name = "MP3TagsTSMI"
        Me.MP3TagsTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3TagsTSMI.Text = "&Tag Reader"
        Me.MP3TagsTSMI.ToolTipText = "View the tags of the listed files"
        '
        'MP3PlayTSMI
        '
        Me.MP3PlayTSMI.Enabled = False
        Me.MP3PlayTSMI.Image = My.Resources.Resources.Play_16
        Me.MP3PlayTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3PlayTSMI.Name = "MP3PlayTSMI"
        Me.MP3PlayTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3PlayTSMI.Text = "&Play"
        Me.MP3PlayTSMI.ToolTipText = "Play the selected files"
        '
        'MP3AddToListTSMI
        '
        Me.MP3AddToListTSMI.Enabled = False
        Me.MP3AddToListTSMI.Image = My.Resources.Resources.playlist_add_16
        Me.MP3AddToListTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3AddToListTSMI.Name = "MP3AddToListTSMI"
        Me.MP3AddToListTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3AddToListTSMI.Text = "Add to Play &List"
        Me.MP3AddToListTSMI.ToolTipText = "Add the selected files to the play list"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(177, 6)
        '
        'MP3EraseTSMI
        '
        Me.MP3EraseTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP3EraseAudioTSMI, Me.MP3EraseVideoTSMI, Me.MP3EraseRejectsTSMI})
        Me.MP3EraseTSMI.Image = My.Resources.Resources.db_erase_16
        Me.MP3EraseTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3EraseTSMI.Name = "MP3EraseTSMI"
        Me.MP3EraseTSMI.Size = New System.Drawing.Size(180, 22)
        Me.MP3EraseTSMI.Text = "&Erase Database"
        '
        'MP3EraseAudioTSMI
        '
        Me.MP3EraseAudioTSMI.Name = "MP3EraseAudioTSMI"
        Me.MP3EraseAudioTSMI.Size = New System.Drawing.Size(160, 22)
        Me.MP3EraseAudioTSMI.Text = "&Audio Database"
        '
        'MP3EraseVideoTSMI
        '
        Me.MP3EraseVideoTSMI.Name = "MP3EraseVideoTSMI"
        Me.MP3EraseVideoTSMI.Size = New System.Drawing.Size(160, 22)
        Me.MP3EraseVideoTSMI.Text = "&Video Database"
        '
        'MP3EraseRejectsTSMI
        '
        Me.MP3EraseRejectsTSMI.Name = "MP3EraseRejectsTSMI"
        Me.MP3EraseRejectsTSMI.Size = New System.Drawing.Size(160, 22)
        Me.MP3EraseRejectsTSMI.Text = "&Rejects Database"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP3AudioRejectsTSMI, Me.MP3DuplicatesTSMI, Me.MP3ExceptionsTSMI})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "&View"
        '
        'MP3AudioRejectsTSMI
        '
        Me.MP3AudioRejectsTSMI.Name = "MP3AudioRejectsTSMI"
        Me.MP3AudioRejectsTSMI.Size = New System.Drawing.Size(160, 22)
        Me.MP3AudioRejectsTSMI.Text = "&Rejects"
        Me.MP3AudioRejectsTSMI.ToolTipText = "View the files that could not be imported"
        '
        'MP3DuplicatesTSMI
        '
        Me.MP3DuplicatesTSMI.Image = My.Resources.Resources.duplicates_16
        Me.MP3DuplicatesTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3DuplicatesTSMI.Name = "MP3DuplicatesTSMI"
        Me.MP3DuplicatesTSMI.Size = New System.Drawing.Size(160, 22)
        Me.MP3DuplicatesTSMI.Text = "&Duplicates"
        Me.MP3DuplicatesTSMI.ToolTipText = "View the duplicate songs"
        '
        'MP3ExceptionsTSMI
        '
        Me.MP3ExceptionsTSMI.Image = My.Resources.Resources.List_manager_16
        Me.MP3ExceptionsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3ExceptionsTSMI.Name = "MP3ExceptionsTSMI"
        Me.MP3ExceptionsTSMI.Size = New System.Drawing.Size(160, 22)
        Me.MP3ExceptionsTSMI.Text = "&Exceptions"
        Me.MP3ExceptionsTSMI.ToolTipText = "Edit the artist exception list"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP3HelpTSMI, Me.ToolStripSeparator8, Me.MP3AboutAudioFileFormatsTSMI, Me.MP3AboutVideoFileFormatsTSMI, Me.MP3AboutTSMI})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'MP3HelpTSMI
        '
        Me.MP3HelpTSMI.Image = My.Resources.Resources.Help_16
        Me.MP3HelpTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3HelpTSMI.Name = "MP3HelpTSMI"
        Me.MP3HelpTSMI.Size = New System.Drawing.Size(250, 22)
        Me.MP3HelpTSMI.Text = "&View Help"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(247, 6)
        '
        'MP3AboutAudioFileFormatsTSMI
        '
        Me.MP3AboutAudioFileFormatsTSMI.Image = My.Resources.Resources.website_16
        Me.MP3AboutAudioFileFormatsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3AboutAudioFileFormatsTSMI.Name = "MP3AboutAudioFileFormatsTSMI"
        Me.MP3AboutAudioFileFormatsTSMI.Size = New System.Drawing.Size(250, 22)
        Me.MP3AboutAudioFileFormatsTSMI.Text = "About A&udio File Formats"
        '
        'MP3AboutVideoFileFormatsTSMI
        '
        Me.MP3AboutVideoFileFormatsTSMI.Image = My.Resources.Resources.website_16
        Me.MP3AboutVideoFileFormatsTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3AboutVideoFileFormatsTSMI.Name = "MP3AboutVideoFileFormatsTSMI"
        Me.MP3AboutVideoFileFormatsTSMI.Size = New System.Drawing.Size(250, 22)
        Me.MP3AboutVideoFileFormatsTSMI.Text = "About V&ideo File Formats"
        '
        'MP3AboutTSMI
        '
        Me.MP3AboutTSMI.Image = My.Resources.Resources.about_16
        Me.MP3AboutTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MP3AboutTSMI.Name = "MP3AboutTSMI"
        Me.MP3AboutTSMI.Size = New System.Drawing.Size(250, 22)
        Me.MP3AboutTSMI.Text = "&About Compressed Media Manager"
        '
        'ToolStripDownload
        '
        Me.ToolStripDownload.AutoSize = False
        Me.ToolStripDownload.BackColor = System.Drawing.Color.Gray
        Me.ToolStripDownload.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripDownload.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbMP3Space1, Me.tslDLMain, Me.tslDLMedium, Me.tsbDMSearch, Me.tsbDMReset, Me.ToolStripSeparator3, Me.tsbDMSelectAll, Me.tsbDMImport, Me.tsbDMExport, Me.ToolStripSeparator9, Me.tsbDMTags, Me.tsbDMPlay, Me.ToolStripSeparator10, Me.tssbDMSwitch, Me.tssbDMErase, Me.ToolStripSeparator11, Me.tsbMP3Space2})
        Me.ToolStripDownload.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripDownload.Name = "ToolStripDownload"
        Me.ToolStripDownload.Size = New System.Drawing.Size(1000, 65)
        Me.ToolStripDownload.TabIndex = 1
        Me.ToolStripDownload.Text = "ToolStrip1"
        '
        'tsbMP3Space1
        '
        Me.tsbMP3Space1.AutoSize = False
        Me.tsbMP3Space1.AutoToolTip = False
        Me.tsbMP3Space1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMP3Space1.Enabled = False
        Me.tsbMP3Space1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMP3Space1.Name = "tsbMP3Space1"
        Me.tsbMP3Space1.Size = New System.Drawing.Size(15, 62)
        Me.tsbMP3Space1.Text = "ToolStripButton1"
        '
        'tsbMP3Space2
        '
        Me.tsbMP3Space2.AutoSize = False
        Me.tsbMP3Space2.AutoToolTip = False
        Me.tsbMP3Space2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMP3Space2.Enabled = False
        Me.tsbMP3Space2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMP3Space2.Name = "tsbMP3Space2"
        Me.tsbMP3Space2.Size = New System.Drawing.Size(10, 62)
        Me.tsbMP3Space2.Text = "ToolStripButton1"
        '
        'tslDLMain
        '
        Me.tslDLMain.AutoSize = False
        Me.tslDLMain.BackColor = System.Drawing.Color.Transparent
        Me.tslDLMain.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslDLMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslDLMain.Image = My.Resources.Resources.compr_media_man_48
        Me.tslDLMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslDLMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslDLMain.Name = "tslDLMain"
        Me.tslDLMain.Size = New System.Drawing.Size(300, 60)
        Me.tslDLMain.Text = "Compressed Media Manager"
        Me.tslDLMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tslDLMedium
        '
        Me.tslDLMedium.AutoSize = False
        Me.tslDLMedium.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslDLMedium.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslDLMedium.Name = "tslDLMedium"
        Me.tslDLMedium.Size = New System.Drawing.Size(70, 60)
        Me.tslDLMedium.Text = "Audio"
        '
        'tsbDMSearch
        '
        Me.tsbDMSearch.AutoSize = False
        Me.tsbDMSearch.AutoToolTip = False
        Me.tsbDMSearch.BackColor = System.Drawing.Color.Gray
        Me.tsbDMSearch.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMSearch.Image = My.Resources.Resources.search_24
        Me.tsbDMSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMSearch.Name = "tsbDMSearch"
        Me.tsbDMSearch.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMSearch.Text = "Search"
        Me.tsbDMSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMSearch.ToolTipText = "Find the media files in the search folder"
        '
        'tsbDMReset
        '
        Me.tsbDMReset.AutoSize = False
        Me.tsbDMReset.AutoToolTip = False
        Me.tsbDMReset.BackColor = System.Drawing.Color.Gray
        Me.tsbDMReset.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMReset.Image = My.Resources.Resources.reset_24
        Me.tsbDMReset.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMReset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMReset.Name = "tsbDMReset"
        Me.tsbDMReset.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMReset.Text = "Reset"
        Me.tsbDMReset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMReset.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMReset.ToolTipText = "Clear the era, genre and year"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 65)
        '
        'tsbDMSelectAll
        '
        Me.tsbDMSelectAll.AutoSize = False
        Me.tsbDMSelectAll.AutoToolTip = False
        Me.tsbDMSelectAll.BackColor = System.Drawing.Color.Gray
        Me.tsbDMSelectAll.Enabled = False
        Me.tsbDMSelectAll.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMSelectAll.Image = My.Resources.Resources.Select_all_24
        Me.tsbDMSelectAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMSelectAll.Name = "tsbDMSelectAll"
        Me.tsbDMSelectAll.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMSelectAll.Text = "Select All"
        Me.tsbDMSelectAll.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMSelectAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMSelectAll.ToolTipText = "Select all listed files"
        '
        'tsbDMImport
        '
        Me.tsbDMImport.AutoSize = False
        Me.tsbDMImport.AutoToolTip = False
        Me.tsbDMImport.BackColor = System.Drawing.Color.Gray
        Me.tsbDMImport.Enabled = False
        Me.tsbDMImport.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMImport.Image = My.Resources.Resources.import_24
        Me.tsbDMImport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMImport.Name = "tsbDMImport"
        Me.tsbDMImport.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMImport.Text = "Import"
        Me.tsbDMImport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMImport.ToolTipText = "Import ID3 tags from selected records"
        '
        'tsbDMExport
        '
        Me.tsbDMExport.AutoSize = False
        Me.tsbDMExport.AutoToolTip = False
        Me.tsbDMExport.BackColor = System.Drawing.Color.Gray
        Me.tsbDMExport.Enabled = False
        Me.tsbDMExport.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMExport.Image = My.Resources.Resources.export_24
        Me.tsbDMExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMExport.Name = "tsbDMExport"
        Me.tsbDMExport.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMExport.Text = "Export"
        Me.tsbDMExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMExport.ToolTipText = "Export the listed records"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 65)
        '
        'tsbDMTags
        '
        Me.tsbDMTags.AutoSize = False
        Me.tsbDMTags.AutoToolTip = False
        Me.tsbDMTags.BackColor = System.Drawing.Color.Gray
        Me.tsbDMTags.Enabled = False
        Me.tsbDMTags.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMTags.Image = My.Resources.Resources.tag_reader_24
        Me.tsbDMTags.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMTags.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMTags.Name = "tsbDMTags"
        Me.tsbDMTags.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMTags.Text = "Tags"
        Me.tsbDMTags.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMTags.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMTags.ToolTipText = "View the tags of the listed files"
        '
        'tsbDMPlay
        '
        Me.tsbDMPlay.AutoSize = False
        Me.tsbDMPlay.AutoToolTip = False
        Me.tsbDMPlay.BackColor = System.Drawing.Color.Gray
        Me.tsbDMPlay.Enabled = False
        Me.tsbDMPlay.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbDMPlay.Image = My.Resources.Resources.Play_24
        Me.tsbDMPlay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDMPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDMPlay.Name = "tsbDMPlay"
        Me.tsbDMPlay.Size = New System.Drawing.Size(60, 60)
        Me.tsbDMPlay.Text = "Play"
        Me.tsbDMPlay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbDMPlay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbDMPlay.ToolTipText = "Play the selected files"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 65)
        '
        'tssbDMSwitch
        '
        Me.tssbDMSwitch.AutoSize = False
        Me.tssbDMSwitch.AutoToolTip = False
        Me.tssbDMSwitch.BackColor = System.Drawing.Color.Gray
        Me.tssbDMSwitch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwitchAudioToolStripMenuItem, Me.SwitchVideoToolStripMenuItem})
        Me.tssbDMSwitch.ForeColor = System.Drawing.Color.Gainsboro
        Me.tssbDMSwitch.Image = My.Resources.Resources.switch_24
        Me.tssbDMSwitch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbDMSwitch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbDMSwitch.Name = "tssbDMSwitch"
        Me.tssbDMSwitch.Size = New System.Drawing.Size(70, 60)
        Me.tssbDMSwitch.Text = "Switch"
        Me.tssbDMSwitch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tssbDMSwitch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tssbDMSwitch.ToolTipText = "Switch between the audio and video index"
        '
        'SwitchAudioToolStripMenuItem
        '
        Me.SwitchAudioToolStripMenuItem.Name = "SwitchAudioToolStripMenuItem"
        Me.SwitchAudioToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SwitchAudioToolStripMenuItem.Text = "&Audio"
        '
        'SwitchVideoToolStripMenuItem
        '
        Me.SwitchVideoToolStripMenuItem.Name = "SwitchVideoToolStripMenuItem"
        Me.SwitchVideoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SwitchVideoToolStripMenuItem.Text = "&Video"
        '
        'tssbDMErase
        '
        Me.tssbDMErase.AutoSize = False
        Me.tssbDMErase.AutoToolTip = False
        Me.tssbDMErase.BackColor = System.Drawing.Color.Gray
        Me.tssbDMErase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EraseAudioDBToolStripMenuItem, Me.EraseVideoDBToolStripMenuItem, Me.EraseRejectsDBToolStripMenuItem})
        Me.tssbDMErase.ForeColor = System.Drawing.Color.Gainsboro
        Me.tssbDMErase.Image = My.Resources.Resources.Db_erase_24
        Me.tssbDMErase.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbDMErase.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbDMErase.Name = "tssbDMErase"
        Me.tssbDMErase.Size = New System.Drawing.Size(70, 60)
        Me.tssbDMErase.Text = "Erase"
        Me.tssbDMErase.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tssbDMErase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tssbDMErase.ToolTipText = "Erase an entire database"
        '
        'EraseAudioDBToolStripMenuItem
        '
        Me.EraseAudioDBToolStripMenuItem.Name = "EraseAudioDBToolStripMenuItem"
        Me.EraseAudioDBToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EraseAudioDBToolStripMenuItem.Text = "&Audio Database"
        '
        'EraseVideoDBToolStripMenuItem
        '
        Me.EraseVideoDBToolStripMenuItem.Name = "EraseVideoDBToolStripMenuItem"
        Me.EraseVideoDBToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EraseVideoDBToolStripMenuItem.Text = "&Video Database"
        '
        'EraseRejectsDBToolStripMenuItem
        '
        Me.EraseRejectsDBToolStripMenuItem.Name = "EraseRejectsDBToolStripMenuItem"
        Me.EraseRejectsDBToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.EraseRejectsDBToolStripMenuItem.Text = "&Rejects Database"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 65)
        '
        'StatusStripDownloadMan
        '
        Me.StatusStripDownloadMan.AutoSize = False
        Me.StatusStripDownloadMan.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripDownloadMan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusMP3BarDataType, Me.lblStatusMP3BarFileCount, Me.lblStatusMP3BarSelect, Me.lblStatusMP3General, Me.lblStatusMP3Load, Me.lblStatusMP3ExportDownload, Me.lblStatusMP3Error})
        Me.StatusStripDownloadMan.Location = New System.Drawing.Point(0, 698)
        Me.StatusStripDownloadMan.Name = "StatusStripDownloadMan"
        Me.StatusStripDownloadMan.Size = New System.Drawing.Size(1000, 22)
        Me.StatusStripDownloadMan.TabIndex = 3
        Me.StatusStripDownloadMan.Text = "StatusStrip1"
        '
        'lblStatusMP3BarDataType
        '
        Me.lblStatusMP3BarDataType.Name = "lblStatusMP3BarDataType"
        Me.lblStatusMP3BarDataType.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusMP3BarFileCount
        '
        Me.lblStatusMP3BarFileCount.Name = "lblStatusMP3BarFileCount"
        Me.lblStatusMP3BarFileCount.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusMP3BarSelect
        '
        Me.lblStatusMP3BarSelect.Name = "lblStatusMP3BarSelect"
        Me.lblStatusMP3BarSelect.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusMP3General
        '
        Me.lblStatusMP3General.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusMP3General.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusMP3General.Name = "lblStatusMP3General"
        Me.lblStatusMP3General.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusMP3Load
        '
        Me.lblStatusMP3Load.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusMP3Load.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusMP3Load.Name = "lblStatusMP3Load"
        Me.lblStatusMP3Load.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusMP3ExportDownload
        '
        Me.lblStatusMP3ExportDownload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusMP3ExportDownload.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusMP3ExportDownload.Name = "lblStatusMP3ExportDownload"
        Me.lblStatusMP3ExportDownload.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusMP3Error
        '
        Me.lblStatusMP3Error.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusMP3Error.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusMP3Error.Name = "lblStatusMP3Error"
        Me.lblStatusMP3Error.Size = New System.Drawing.Size(0, 17)
        '
        'SplitContainerDownload
        '
        Me.SplitContainerDownload.BackColor = System.Drawing.Color.Silver
        Me.SplitContainerDownload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerDownload.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerDownload.Location = New System.Drawing.Point(0, 89)
        Me.SplitContainerDownload.Name = "SplitContainerDownload"
        Me.SplitContainerDownload.Size = New System.Drawing.Size(1000, 609)
        Me.SplitContainerDownload.SplitterDistance = 260
        Me.SplitContainerDownload.TabIndex = 2
        Me.SplitContainerDownload.TabStop = False
        '
        'SplitContainerDownload.Panel1
        '
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.lblMP3Search)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.cbMP3Path)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.btnMP3Desktop)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.btnMP3MyDocs)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.btnMP3MyMusic)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.btnMP3MyVideo)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.btnMP3MyComputer)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.treeviewMP3Manager)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.checkMP3SubFolder)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.lblMP3FormatAudio)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.cbMP3FormatAud)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.lblMP3FormatVideo)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.cbMP3FormatVid)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.checkMP3FileExt)
        Me.SplitContainerDownload.Panel1.Controls.Add(Me.txtMP3FileExt)
        '
        'SplitContainerDownload.Panel2
        '
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.pnlMP3Char)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblDLInfoType)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3ImportAs)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.optbtnMP3ImportTag)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.optbtnMP3ImportFile)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3Overwrite)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3RemStr)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.txtMP3RemStr)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.pbAboutRemString)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3RemFirst)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.txtMP3RemFirst)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3RemLead)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3RemSpecChar)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.btnMP3CharList)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.linkMP3Exceptions)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3ReplaceChar)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.txtMP3ReplaceThis)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.txtMP3ReplaceWith)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3ReplaceUnderscore)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.checkMP3UseArtist)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3UseArtist)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3AlbumArtist)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.txtMP3AlbumArtist)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3AlbumTitle)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.txtMP3AlbumTitle)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3BitRate)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3BitRate)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3BitUnit)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3BitUnit)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3Era)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3Era)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.btnMP3NewEra)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3Genre)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3Genre)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.lblMP3Year)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3Year)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.cbMP3VidCat)
        Me.SplitContainerDownload.Panel2.Controls.Add(Me.dgvMP3)
        '
        'lblMP3Search
        '
        Me.lblMP3Search.AutoSize = True
        Me.lblMP3Search.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3Search.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3Search.Location = New System.Drawing.Point(10, 8)
        Me.lblMP3Search.Name = "lblMP3Search"
        Me.lblMP3Search.Size = New System.Drawing.Size(71, 13)
        Me.lblMP3Search.TabIndex = 1
        Me.lblMP3Search.Text = "Search folder:"
        '
        'cbMP3Path
        '
        Me.cbMP3Path.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMP3Path.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3Path.FormattingEnabled = True
        Me.cbMP3Path.Location = New System.Drawing.Point(10, 26)
        Me.cbMP3Path.Name = "cbMP3Path"
        Me.cbMP3Path.Size = New System.Drawing.Size(240, 21)
        Me.cbMP3Path.TabIndex = 2
        Me.ToolTipMP3Manager.SetToolTip(Me.cbMP3Path, "Type or select the folder to search")
        '
        'btnMP3Desktop
        '
        Me.btnMP3Desktop.Location = New System.Drawing.Point(10, 52)
        Me.btnMP3Desktop.Name = "btnMP3Desktop"
        Me.btnMP3Desktop.Size = New System.Drawing.Size(72, 23)
        Me.btnMP3Desktop.TabIndex = 3
        Me.btnMP3Desktop.Text = "Desktop"
        Me.btnMP3Desktop.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3Desktop, "Show the desktop folder")
        '
        'btnMP3MyDocs
        '
        Me.btnMP3MyDocs.Location = New System.Drawing.Point(84, 52)
        Me.btnMP3MyDocs.Name = "btnMP3MyDocs"
        Me.btnMP3MyDocs.Size = New System.Drawing.Size(72, 23)
        Me.btnMP3MyDocs.TabIndex = 4
        Me.btnMP3MyDocs.Text = "Documents"
        Me.btnMP3MyDocs.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3MyDocs, "Show the documents folder")
        '
        'btnMP3MyMusic
        '
        Me.btnMP3MyMusic.Location = New System.Drawing.Point(158, 52)
        Me.btnMP3MyMusic.Name = "btnMP3MyMusic"
        Me.btnMP3MyMusic.Size = New System.Drawing.Size(72, 23)
        Me.btnMP3MyMusic.TabIndex = 5
        Me.btnMP3MyMusic.Text = "Music"
        Me.btnMP3MyMusic.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3MyMusic, "Show the music folder")
        '
        'btnMP3MyVideo
        '
        Me.btnMP3MyVideo.Location = New System.Drawing.Point(10, 78)
        Me.btnMP3MyVideo.Name = "btnMP3MyVideo"
        Me.btnMP3MyVideo.Size = New System.Drawing.Size(72, 23)
        Me.btnMP3MyVideo.TabIndex = 6
        Me.btnMP3MyVideo.Text = "Videos"
        Me.btnMP3MyVideo.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3MyVideo, "Show the videos folder")
        '
        'btnMP3MyComputer
        '
        Me.btnMP3MyComputer.Location = New System.Drawing.Point(84, 78)
        Me.btnMP3MyComputer.Name = "btnMP3MyComputer"
        Me.btnMP3MyComputer.Size = New System.Drawing.Size(72, 23)
        Me.btnMP3MyComputer.TabIndex = 7
        Me.btnMP3MyComputer.Text = "Computer"
        Me.btnMP3MyComputer.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3MyComputer, "Show the drives")
        '
        'treeviewMP3Manager
        '
        Me.treeviewMP3Manager.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.treeviewMP3Manager.ImageIndex = 0
        Me.treeviewMP3Manager.ImageList = Me.ImageListMP3Manager
        Me.treeviewMP3Manager.Location = New System.Drawing.Point(10, 106)
        Me.treeviewMP3Manager.Name = "treeviewMP3Manager"
        Me.treeviewMP3Manager.SelectedImageIndex = 0
        Me.treeviewMP3Manager.Size = New System.Drawing.Size(240, 343)
        Me.treeviewMP3Manager.TabIndex = 8
        '
        'checkMP3SubFolder
        '
        Me.checkMP3SubFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.checkMP3SubFolder.AutoSize = True
        Me.checkMP3SubFolder.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3SubFolder.Location = New System.Drawing.Point(10, 456)
        Me.checkMP3SubFolder.Name = "checkMP3SubFolder"
        Me.checkMP3SubFolder.Size = New System.Drawing.Size(114, 17)
        Me.checkMP3SubFolder.TabIndex = 9
        Me.checkMP3SubFolder.Text = "Search sub-folders"
        Me.checkMP3SubFolder.UseVisualStyleBackColor = False
        '
        'lblMP3FormatAudio
        '
        Me.lblMP3FormatAudio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMP3FormatAudio.AutoSize = True
        Me.lblMP3FormatAudio.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3FormatAudio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3FormatAudio.Location = New System.Drawing.Point(10, 480)
        Me.lblMP3FormatAudio.Name = "lblMP3FormatAudio"
        Me.lblMP3FormatAudio.Size = New System.Drawing.Size(70, 13)
        Me.lblMP3FormatAudio.TabIndex = 10
        Me.lblMP3FormatAudio.Text = "Audio format:"
        '
        'cbMP3FormatAud
        '
        Me.cbMP3FormatAud.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMP3FormatAud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3FormatAud.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3FormatAud.FormattingEnabled = True
        Me.cbMP3FormatAud.Items.AddRange(New Object() {"<All Audio>", "AAC (Advanced Audio Coding)", "FLAC (Free Lossless Audio Codec)", "M4A (MPEG-4 Audio)", "MP3 (MPEG Audio Layer 3)", "OGG (Ogg Vorbis)", "WAV (Waveform Audio)", "WMA (Windows Media Audio)"})
        Me.cbMP3FormatAud.Location = New System.Drawing.Point(10, 496)
        Me.cbMP3FormatAud.Name = "cbMP3FormatAud"
        Me.cbMP3FormatAud.Size = New System.Drawing.Size(240, 21)
        Me.cbMP3FormatAud.TabIndex = 11
        '
        'lblMP3FormatVideo
        '
        Me.lblMP3FormatVideo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMP3FormatVideo.AutoSize = True
        Me.lblMP3FormatVideo.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3FormatVideo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3FormatVideo.Location = New System.Drawing.Point(10, 524)
        Me.lblMP3FormatVideo.Name = "lblMP3FormatVideo"
        Me.lblMP3FormatVideo.Size = New System.Drawing.Size(70, 13)
        Me.lblMP3FormatVideo.TabIndex = 12
        Me.lblMP3FormatVideo.Text = "Video format:"
        '
        'cbMP3FormatVid
        '
        Me.cbMP3FormatVid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbMP3FormatVid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3FormatVid.Enabled = False
        Me.cbMP3FormatVid.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3FormatVid.FormattingEnabled = True
        Me.cbMP3FormatVid.Items.AddRange(New Object() {"<All Video>", "AVI (Audio Video Interleave)", "FLV (Flash Video)", "MKV (Matroska Video)", "MOV (QuickTime Movie)", "MP4 (MPEG-4 Video)", "MPG (MPEG Video)", "WMV (Windows Media Video)"})
        Me.cbMP3FormatVid.Location = New System.Drawing.Point(10, 540)
        Me.cbMP3FormatVid.Name = "cbMP3FormatVid"
        Me.cbMP3FormatVid.Size = New System.Drawing.Size(240, 21)
        Me.cbMP3FormatVid.TabIndex = 13
        '
        'checkMP3FileExt
        '
        Me.checkMP3FileExt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.checkMP3FileExt.AutoSize = True
        Me.checkMP3FileExt.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3FileExt.Location = New System.Drawing.Point(10, 575)
        Me.checkMP3FileExt.Name = "checkMP3FileExt"
        Me.checkMP3FileExt.Size = New System.Drawing.Size(103, 17)
        Me.checkMP3FileExt.TabIndex = 14
        Me.checkMP3FileExt.Text = "Other extension:"
        Me.checkMP3FileExt.UseVisualStyleBackColor = False
        '
        'txtMP3FileExt
        '
        Me.txtMP3FileExt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMP3FileExt.Enabled = False
        Me.txtMP3FileExt.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3FileExt.Location = New System.Drawing.Point(130, 573)
        Me.txtMP3FileExt.Name = "txtMP3FileExt"
        Me.txtMP3FileExt.Size = New System.Drawing.Size(120, 20)
        Me.txtMP3FileExt.TabIndex = 15
        '
        'pnlMP3Char
        '
        Me.pnlMP3Char.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlMP3Char.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMP3Char.Controls.Add(Me.listMP3Char)
        Me.pnlMP3Char.Controls.Add(Me.btnMP3CharPnlSelect)
        Me.pnlMP3Char.Controls.Add(Me.btnMP3CharPnlClear)
        Me.pnlMP3Char.Controls.Add(Me.btnMP3CharPnlClose)
        Me.pnlMP3Char.Location = New System.Drawing.Point(220, 58)
        Me.pnlMP3Char.Name = "pnlMP3Char"
        Me.pnlMP3Char.Size = New System.Drawing.Size(190, 175)
        Me.pnlMP3Char.TabIndex = 16
        Me.pnlMP3Char.Visible = False
        '
        'listMP3Char
        '
        Me.listMP3Char.FormattingEnabled = True
        Me.listMP3Char.Items.AddRange(New Object() {"!", "#", "$", "%", "&", "'", "(", ")", "+", ",", ".", ";", "=", "@", "[", "]", "^", "`", "{", "}", "~"})
        Me.listMP3Char.ColumnWidth = 22
        Me.listMP3Char.Location = New System.Drawing.Point(5, 5)
        Me.listMP3Char.MultiColumn = True
        Me.listMP3Char.Name = "listMP3Char"
        Me.listMP3Char.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.listMP3Char.Size = New System.Drawing.Size(178, 134)
        Me.listMP3Char.TabIndex = 0
        '
        'btnMP3CharPnlSelect
        '
        Me.btnMP3CharPnlSelect.Location = New System.Drawing.Point(5, 145)
        Me.btnMP3CharPnlSelect.Name = "btnMP3CharPnlSelect"
        Me.btnMP3CharPnlSelect.Size = New System.Drawing.Size(55, 23)
        Me.btnMP3CharPnlSelect.TabIndex = 1
        Me.btnMP3CharPnlSelect.Text = "All"
        Me.btnMP3CharPnlSelect.UseVisualStyleBackColor = True
        '
        'btnMP3CharPnlClear
        '
        Me.btnMP3CharPnlClear.Location = New System.Drawing.Point(66, 145)
        Me.btnMP3CharPnlClear.Name = "btnMP3CharPnlClear"
        Me.btnMP3CharPnlClear.Size = New System.Drawing.Size(55, 23)
        Me.btnMP3CharPnlClear.TabIndex = 2
        Me.btnMP3CharPnlClear.Text = "None"
        Me.btnMP3CharPnlClear.UseVisualStyleBackColor = True
        '
        'btnMP3CharPnlClose
        '
        Me.btnMP3CharPnlClose.Location = New System.Drawing.Point(127, 145)
        Me.btnMP3CharPnlClose.Name = "btnMP3CharPnlClose"
        Me.btnMP3CharPnlClose.Size = New System.Drawing.Size(55, 23)
        Me.btnMP3CharPnlClose.TabIndex = 3
        Me.btnMP3CharPnlClose.Text = "OK"
        Me.btnMP3CharPnlClose.UseVisualStyleBackColor = True
        '
        'lblDLInfoType
        '
        Me.lblDLInfoType.AutoSize = True
        Me.lblDLInfoType.BackColor = System.Drawing.Color.Transparent
        Me.lblDLInfoType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDLInfoType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDLInfoType.Location = New System.Drawing.Point(10, 8)
        Me.lblDLInfoType.Name = "lblDLInfoType"
        Me.lblDLInfoType.Size = New System.Drawing.Size(87, 13)
        Me.lblDLInfoType.TabIndex = 17
        Me.lblDLInfoType.Text = "Import Options"
        '
        'lblMP3ImportAs
        '
        Me.lblMP3ImportAs.AutoSize = True
        Me.lblMP3ImportAs.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3ImportAs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3ImportAs.Location = New System.Drawing.Point(10, 32)
        Me.lblMP3ImportAs.Name = "lblMP3ImportAs"
        Me.lblMP3ImportAs.Size = New System.Drawing.Size(63, 13)
        Me.lblMP3ImportAs.TabIndex = 18
        Me.lblMP3ImportAs.Text = "Import from:"
        '
        'optbtnMP3ImportTag
        '
        Me.optbtnMP3ImportTag.AutoSize = True
        Me.optbtnMP3ImportTag.BackColor = System.Drawing.Color.Transparent
        Me.optbtnMP3ImportTag.Location = New System.Drawing.Point(90, 30)
        Me.optbtnMP3ImportTag.Name = "optbtnMP3ImportTag"
        Me.optbtnMP3ImportTag.Size = New System.Drawing.Size(49, 17)
        Me.optbtnMP3ImportTag.TabIndex = 19
        Me.optbtnMP3ImportTag.TabStop = True
        Me.optbtnMP3ImportTag.Text = "Tags"
        Me.optbtnMP3ImportTag.UseVisualStyleBackColor = False
        '
        'optbtnMP3ImportFile
        '
        Me.optbtnMP3ImportFile.AutoSize = True
        Me.optbtnMP3ImportFile.BackColor = System.Drawing.Color.Transparent
        Me.optbtnMP3ImportFile.Location = New System.Drawing.Point(150, 30)
        Me.optbtnMP3ImportFile.Name = "optbtnMP3ImportFile"
        Me.optbtnMP3ImportFile.Size = New System.Drawing.Size(77, 17)
        Me.optbtnMP3ImportFile.TabIndex = 20
        Me.optbtnMP3ImportFile.TabStop = True
        Me.optbtnMP3ImportFile.Text = "File names"
        Me.optbtnMP3ImportFile.UseVisualStyleBackColor = False
        '
        'checkMP3Overwrite
        '
        Me.checkMP3Overwrite.AutoSize = True
        Me.checkMP3Overwrite.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3Overwrite.Location = New System.Drawing.Point(250, 30)
        Me.checkMP3Overwrite.Name = "checkMP3Overwrite"
        Me.checkMP3Overwrite.Size = New System.Drawing.Size(157, 17)
        Me.checkMP3Overwrite.TabIndex = 21
        Me.checkMP3Overwrite.Text = "Overwrite matching records"
        Me.checkMP3Overwrite.UseVisualStyleBackColor = False
        '
        'checkMP3RemStr
        '
        Me.checkMP3RemStr.AutoSize = True
        Me.checkMP3RemStr.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3RemStr.Location = New System.Drawing.Point(10, 60)
        Me.checkMP3RemStr.Name = "checkMP3RemStr"
        Me.checkMP3RemStr.Size = New System.Drawing.Size(97, 17)
        Me.checkMP3RemStr.TabIndex = 22
        Me.checkMP3RemStr.Text = "Remove string:"
        Me.checkMP3RemStr.UseVisualStyleBackColor = False
        '
        'txtMP3RemStr
        '
        Me.txtMP3RemStr.Enabled = False
        Me.txtMP3RemStr.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3RemStr.Location = New System.Drawing.Point(170, 58)
        Me.txtMP3RemStr.Name = "txtMP3RemStr"
        Me.txtMP3RemStr.Size = New System.Drawing.Size(130, 20)
        Me.txtMP3RemStr.TabIndex = 23
        '
        'pbAboutRemString
        '
        Me.pbAboutRemString.BackgroundImage = My.Resources.Resources.about_16
        Me.pbAboutRemString.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbAboutRemString.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAboutRemString.Location = New System.Drawing.Point(304, 58)
        Me.pbAboutRemString.Name = "pbAboutRemString"
        Me.pbAboutRemString.Size = New System.Drawing.Size(20, 20)
        Me.pbAboutRemString.TabIndex = 24
        Me.pbAboutRemString.TabStop = False
        Me.ToolTipMP3Manager.SetToolTip(Me.pbAboutRemString, "About removing strings")
        '
        'checkMP3RemFirst
        '
        Me.checkMP3RemFirst.AutoSize = True
        Me.checkMP3RemFirst.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3RemFirst.Location = New System.Drawing.Point(10, 84)
        Me.checkMP3RemFirst.Name = "checkMP3RemFirst"
        Me.checkMP3RemFirst.Size = New System.Drawing.Size(141, 17)
        Me.checkMP3RemFirst.TabIndex = 25
        Me.checkMP3RemFirst.Text = "Remove first characters:"
        Me.checkMP3RemFirst.UseVisualStyleBackColor = False
        '
        'txtMP3RemFirst
        '
        Me.txtMP3RemFirst.Enabled = False
        Me.txtMP3RemFirst.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3RemFirst.Location = New System.Drawing.Point(170, 82)
        Me.txtMP3RemFirst.Name = "txtMP3RemFirst"
        Me.txtMP3RemFirst.Size = New System.Drawing.Size(40, 20)
        Me.txtMP3RemFirst.TabIndex = 26
        '
        'checkMP3RemLead
        '
        Me.checkMP3RemLead.AutoSize = True
        Me.checkMP3RemLead.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3RemLead.Location = New System.Drawing.Point(10, 108)
        Me.checkMP3RemLead.Name = "checkMP3RemLead"
        Me.checkMP3RemLead.Size = New System.Drawing.Size(145, 17)
        Me.checkMP3RemLead.TabIndex = 27
        Me.checkMP3RemLead.Text = "Remove leading numbers"
        Me.checkMP3RemLead.UseVisualStyleBackColor = False
        '
        'checkMP3RemSpecChar
        '
        Me.checkMP3RemSpecChar.AutoSize = True
        Me.checkMP3RemSpecChar.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3RemSpecChar.Location = New System.Drawing.Point(10, 132)
        Me.checkMP3RemSpecChar.Name = "checkMP3RemSpecChar"
        Me.checkMP3RemSpecChar.Size = New System.Drawing.Size(153, 17)
        Me.checkMP3RemSpecChar.TabIndex = 28
        Me.checkMP3RemSpecChar.Text = "Remove special characters"
        Me.checkMP3RemSpecChar.UseVisualStyleBackColor = False
        '
        'btnMP3CharList
        '
        Me.btnMP3CharList.Enabled = False
        Me.btnMP3CharList.Location = New System.Drawing.Point(170, 129)
        Me.btnMP3CharList.Name = "btnMP3CharList"
        Me.btnMP3CharList.Size = New System.Drawing.Size(30, 23)
        Me.btnMP3CharList.TabIndex = 29
        Me.btnMP3CharList.Text = "..."
        Me.btnMP3CharList.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3CharList, "Select the special characters to remove")
        '
        'linkMP3Exceptions
        '
        Me.linkMP3Exceptions.AutoSize = True
        Me.linkMP3Exceptions.BackColor = System.Drawing.Color.Transparent
        Me.linkMP3Exceptions.Location = New System.Drawing.Point(210, 134)
        Me.linkMP3Exceptions.Name = "linkMP3Exceptions"
        Me.linkMP3Exceptions.Size = New System.Drawing.Size(59, 13)
        Me.linkMP3Exceptions.TabIndex = 30
        Me.linkMP3Exceptions.TabStop = True
        Me.linkMP3Exceptions.Text = "Exceptions"
        Me.ToolTipMP3Manager.SetToolTip(Me.linkMP3Exceptions, "Edit the artist exception list")
        '
        'checkMP3ReplaceChar
        '
        Me.checkMP3ReplaceChar.AutoSize = True
        Me.checkMP3ReplaceChar.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3ReplaceChar.Location = New System.Drawing.Point(10, 156)
        Me.checkMP3ReplaceChar.Name = "checkMP3ReplaceChar"
        Me.checkMP3ReplaceChar.Size = New System.Drawing.Size(114, 17)
        Me.checkMP3ReplaceChar.TabIndex = 31
        Me.checkMP3ReplaceChar.Text = "Replace character:"
        Me.checkMP3ReplaceChar.UseVisualStyleBackColor = False
        '
        'txtMP3ReplaceThis
        '
        Me.txtMP3ReplaceThis.Enabled = False
        Me.txtMP3ReplaceThis.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3ReplaceThis.Location = New System.Drawing.Point(170, 154)
        Me.txtMP3ReplaceThis.Name = "txtMP3ReplaceThis"
        Me.txtMP3ReplaceThis.Size = New System.Drawing.Size(30, 20)
        Me.txtMP3ReplaceThis.TabIndex = 32
        '
        'txtMP3ReplaceWith
        '
        Me.txtMP3ReplaceWith.Enabled = False
        Me.txtMP3ReplaceWith.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3ReplaceWith.Location = New System.Drawing.Point(210, 154)
        Me.txtMP3ReplaceWith.Name = "txtMP3ReplaceWith"
        Me.txtMP3ReplaceWith.Size = New System.Drawing.Size(30, 20)
        Me.txtMP3ReplaceWith.TabIndex = 33
        '
        'checkMP3ReplaceUnderscore
        '
        Me.checkMP3ReplaceUnderscore.AutoSize = True
        Me.checkMP3ReplaceUnderscore.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3ReplaceUnderscore.Location = New System.Drawing.Point(10, 180)
        Me.checkMP3ReplaceUnderscore.Name = "checkMP3ReplaceUnderscore"
        Me.checkMP3ReplaceUnderscore.Size = New System.Drawing.Size(183, 17)
        Me.checkMP3ReplaceUnderscore.TabIndex = 34
        Me.checkMP3ReplaceUnderscore.Text = "Replace underscores with spaces"
        Me.checkMP3ReplaceUnderscore.UseVisualStyleBackColor = False
        '
        'checkMP3UseArtist
        '
        Me.checkMP3UseArtist.AutoSize = True
        Me.checkMP3UseArtist.BackColor = System.Drawing.Color.Transparent
        Me.checkMP3UseArtist.Location = New System.Drawing.Point(340, 60)
        Me.checkMP3UseArtist.Name = "checkMP3UseArtist"
        Me.checkMP3UseArtist.Size = New System.Drawing.Size(136, 17)
        Me.checkMP3UseArtist.TabIndex = 35
        Me.checkMP3UseArtist.Text = "Use artist for all files:"
        Me.checkMP3UseArtist.UseVisualStyleBackColor = False
        '
        'cbMP3UseArtist
        '
        Me.cbMP3UseArtist.Enabled = False
        Me.cbMP3UseArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3UseArtist.FormattingEnabled = True
        Me.cbMP3UseArtist.Location = New System.Drawing.Point(340, 80)
        Me.cbMP3UseArtist.Name = "cbMP3UseArtist"
        Me.cbMP3UseArtist.Size = New System.Drawing.Size(240, 21)
        Me.cbMP3UseArtist.TabIndex = 36
        '
        'lblMP3AlbumArtist
        '
        Me.lblMP3AlbumArtist.AutoSize = True
        Me.lblMP3AlbumArtist.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3AlbumArtist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3AlbumArtist.Location = New System.Drawing.Point(340, 110)
        Me.lblMP3AlbumArtist.Name = "lblMP3AlbumArtist"
        Me.lblMP3AlbumArtist.Size = New System.Drawing.Size(66, 13)
        Me.lblMP3AlbumArtist.TabIndex = 37
        Me.lblMP3AlbumArtist.Text = "Album artist:"
        '
        'txtMP3AlbumArtist
        '
        Me.txtMP3AlbumArtist.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3AlbumArtist.Location = New System.Drawing.Point(420, 107)
        Me.txtMP3AlbumArtist.Name = "txtMP3AlbumArtist"
        Me.txtMP3AlbumArtist.Size = New System.Drawing.Size(160, 20)
        Me.txtMP3AlbumArtist.TabIndex = 38
        '
        'lblMP3AlbumTitle
        '
        Me.lblMP3AlbumTitle.AutoSize = True
        Me.lblMP3AlbumTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3AlbumTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3AlbumTitle.Location = New System.Drawing.Point(340, 136)
        Me.lblMP3AlbumTitle.Name = "lblMP3AlbumTitle"
        Me.lblMP3AlbumTitle.Size = New System.Drawing.Size(60, 13)
        Me.lblMP3AlbumTitle.TabIndex = 39
        Me.lblMP3AlbumTitle.Text = "Album title:"
        '
        'txtMP3AlbumTitle
        '
        Me.txtMP3AlbumTitle.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtMP3AlbumTitle.Location = New System.Drawing.Point(420, 133)
        Me.txtMP3AlbumTitle.Name = "txtMP3AlbumTitle"
        Me.txtMP3AlbumTitle.Size = New System.Drawing.Size(160, 20)
        Me.txtMP3AlbumTitle.TabIndex = 40
        '
        'lblMP3BitRate
        '
        Me.lblMP3BitRate.AutoSize = True
        Me.lblMP3BitRate.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3BitRate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3BitRate.Location = New System.Drawing.Point(340, 162)
        Me.lblMP3BitRate.Name = "lblMP3BitRate"
        Me.lblMP3BitRate.Size = New System.Drawing.Size(40, 13)
        Me.lblMP3BitRate.TabIndex = 41
        Me.lblMP3BitRate.Text = "Bitrate:"
        '
        'cbMP3BitRate
        '
        Me.cbMP3BitRate.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3BitRate.FormattingEnabled = True
        Me.cbMP3BitRate.Location = New System.Drawing.Point(420, 159)
        Me.cbMP3BitRate.Name = "cbMP3BitRate"
        Me.cbMP3BitRate.Size = New System.Drawing.Size(70, 21)
        Me.cbMP3BitRate.TabIndex = 42
        '
        'lblMP3BitUnit
        '
        Me.lblMP3BitUnit.AutoSize = True
        Me.lblMP3BitUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3BitUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3BitUnit.Location = New System.Drawing.Point(500, 162)
        Me.lblMP3BitUnit.Name = "lblMP3BitUnit"
        Me.lblMP3BitUnit.Size = New System.Drawing.Size(29, 13)
        Me.lblMP3BitUnit.TabIndex = 43
        Me.lblMP3BitUnit.Text = "Unit:"
        '
        'cbMP3BitUnit
        '
        Me.cbMP3BitUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3BitUnit.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3BitUnit.FormattingEnabled = True
        Me.cbMP3BitUnit.Items.AddRange(New Object() {"bps", "Kbps", "Mbps"})
        Me.cbMP3BitUnit.Location = New System.Drawing.Point(530, 159)
        Me.cbMP3BitUnit.Name = "cbMP3BitUnit"
        Me.cbMP3BitUnit.Size = New System.Drawing.Size(50, 21)
        Me.cbMP3BitUnit.TabIndex = 44
        '
        'lblMP3Era
        '
        Me.lblMP3Era.AutoSize = True
        Me.lblMP3Era.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3Era.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3Era.Location = New System.Drawing.Point(600, 63)
        Me.lblMP3Era.Name = "lblMP3Era"
        Me.lblMP3Era.Size = New System.Drawing.Size(26, 13)
        Me.lblMP3Era.TabIndex = 45
        Me.lblMP3Era.Text = "Era:"
        '
        'cbMP3Era
        '
        Me.cbMP3Era.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3Era.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3Era.FormattingEnabled = True
        Me.cbMP3Era.Location = New System.Drawing.Point(645, 60)
        Me.cbMP3Era.Name = "cbMP3Era"
        Me.cbMP3Era.Size = New System.Drawing.Size(100, 21)
        Me.cbMP3Era.TabIndex = 46
        '
        'btnMP3NewEra
        '
        Me.btnMP3NewEra.BackgroundImage = My.Resources.Resources.add_new_16
        Me.btnMP3NewEra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMP3NewEra.Location = New System.Drawing.Point(750, 60)
        Me.btnMP3NewEra.Name = "btnMP3NewEra"
        Me.btnMP3NewEra.Size = New System.Drawing.Size(21, 21)
        Me.btnMP3NewEra.TabIndex = 47
        Me.btnMP3NewEra.UseVisualStyleBackColor = True
        Me.ToolTipMP3Manager.SetToolTip(Me.btnMP3NewEra, "Add a new era")
        '
        'lblMP3Genre
        '
        Me.lblMP3Genre.AutoSize = True
        Me.lblMP3Genre.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3Genre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3Genre.Location = New System.Drawing.Point(600, 89)
        Me.lblMP3Genre.Name = "lblMP3Genre"
        Me.lblMP3Genre.Size = New System.Drawing.Size(39, 13)
        Me.lblMP3Genre.TabIndex = 48
        Me.lblMP3Genre.Text = "Genre:"
        '
        'cbMP3Genre
        '
        Me.cbMP3Genre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3Genre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3Genre.FormattingEnabled = True
        Me.cbMP3Genre.Location = New System.Drawing.Point(645, 86)
        Me.cbMP3Genre.Name = "cbMP3Genre"
        Me.cbMP3Genre.Size = New System.Drawing.Size(126, 21)
        Me.cbMP3Genre.TabIndex = 49
        '
        'lblMP3Year
        '
        Me.lblMP3Year.AutoSize = True
        Me.lblMP3Year.BackColor = System.Drawing.Color.Transparent
        Me.lblMP3Year.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMP3Year.Location = New System.Drawing.Point(600, 115)
        Me.lblMP3Year.Name = "lblMP3Year"
        Me.lblMP3Year.Size = New System.Drawing.Size(32, 13)
        Me.lblMP3Year.TabIndex = 50
        Me.lblMP3Year.Text = "Year:"
        '
        'cbMP3Year
        '
        Me.cbMP3Year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3Year.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3Year.FormattingEnabled = True
        Me.cbMP3Year.Location = New System.Drawing.Point(645, 112)
        Me.cbMP3Year.Name = "cbMP3Year"
        Me.cbMP3Year.Size = New System.Drawing.Size(70, 21)
        Me.cbMP3Year.TabIndex = 51
        '
        'cbMP3VidCat
        '
        Me.cbMP3VidCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMP3VidCat.Enabled = False
        Me.cbMP3VidCat.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbMP3VidCat.FormattingEnabled = True
        Me.cbMP3VidCat.Items.AddRange(New Object() {"MUSIC (Music videos)", "MOVIE (Movies)", "CLIP (Video clips)"})
        Me.cbMP3VidCat.Location = New System.Drawing.Point(600, 159)
        Me.cbMP3VidCat.Name = "cbMP3VidCat"
        Me.cbMP3VidCat.Size = New System.Drawing.Size(171, 21)
        Me.cbMP3VidCat.TabIndex = 52
        Me.ToolTipMP3Manager.SetToolTip(Me.cbMP3VidCat, "Video category")
        '
        'dgvMP3
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.dgvMP3.AllowUserToAddRows = False
        Me.dgvMP3.AllowUserToDeleteRows = False
        Me.dgvMP3.AllowUserToResizeRows = False
        Me.dgvMP3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMP3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMP3.BackgroundColor = System.Drawing.Color.Silver
        Me.dgvMP3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMP3.Location = New System.Drawing.Point(0, 210)
        Me.dgvMP3.Name = "dgvMP3"
        Me.dgvMP3.ReadOnly = True
        Me.dgvMP3.RowHeadersVisible = False
        Me.dgvMP3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMP3.Size = New System.Drawing.Size(736, 399)
        Me.dgvMP3.TabIndex = 53
        '
        'cmnuMP3DGV
        '
        Me.cmnuMP3DGV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMP3ContextPlay, Me.tsmiMP3ContextAdd, Me.ToolStripSeparator7, Me.tsmiMP3ContextTags, Me.tsmiMP3ContextSelect})
        Me.cmnuMP3DGV.Name = "cmnuMP3DGV"
        Me.cmnuMP3DGV.Size = New System.Drawing.Size(170, 98)
        '
        'tsmiMP3ContextPlay
        '
        Me.tsmiMP3ContextPlay.Image = My.Resources.Resources.Play_16
        Me.tsmiMP3ContextPlay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMP3ContextPlay.Name = "tsmiMP3ContextPlay"
        Me.tsmiMP3ContextPlay.Size = New System.Drawing.Size(169, 22)
        Me.tsmiMP3ContextPlay.Text = "&Play"
        '
        'tsmiMP3ContextAdd
        '
        Me.tsmiMP3ContextAdd.Image = My.Resources.Resources.playlist_add_16
        Me.tsmiMP3ContextAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMP3ContextAdd.Name = "tsmiMP3ContextAdd"
        Me.tsmiMP3ContextAdd.Size = New System.Drawing.Size(169, 22)
        Me.tsmiMP3ContextAdd.Text = "Add to Play &List"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(166, 6)
        '
        'tsmiMP3ContextTags
        '
        Me.tsmiMP3ContextTags.Name = "tsmiMP3ContextTags"
        Me.tsmiMP3ContextTags.Size = New System.Drawing.Size(169, 22)
        Me.tsmiMP3ContextTags.Text = "&Tag Reader"
        '
        'tsmiMP3ContextSelect
        '
        Me.tsmiMP3ContextSelect.Image = My.Resources.Resources.Select_all_16
        Me.tsmiMP3ContextSelect.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiMP3ContextSelect.Name = "tsmiMP3ContextSelect"
        Me.tsmiMP3ContextSelect.Size = New System.Drawing.Size(169, 22)
        Me.tsmiMP3ContextSelect.Text = "Select &All"
        '
        'ImageListMP3Manager
        '
        Me.ImageListMP3Manager.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListMP3Manager.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListMP3Manager.TransparentColor = System.Drawing.Color.Transparent
        '
        'BackgroundWorkerFindFiles
        '
        Me.BackgroundWorkerFindFiles.WorkerReportsProgress = True
        Me.BackgroundWorkerFindFiles.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerImportFile
        '
        Me.BackgroundWorkerImportFile.WorkerReportsProgress = True
        Me.BackgroundWorkerImportFile.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerImportTag
        '
        Me.BackgroundWorkerImportTag.WorkerReportsProgress = True
        Me.BackgroundWorkerImportTag.WorkerSupportsCancellation = True
        '
        'frmMP3Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.SplitContainerDownload)
        Me.Controls.Add(Me.ToolStripDownload)
        Me.Controls.Add(Me.StatusStripDownloadMan)
        Me.Controls.Add(Me.MenuStripDownloadMan)
        Me.MainMenuStrip = Me.MenuStripDownloadMan
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1016, 600)
        Me.Name = "frmMP3Manager"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Compressed Media Manager"
        Me.MenuStripDownloadMan.ResumeLayout(False)
        Me.MenuStripDownloadMan.PerformLayout()
        Me.ToolStripDownload.ResumeLayout(False)
        Me.ToolStripDownload.PerformLayout()
        Me.StatusStripDownloadMan.ResumeLayout(False)
        Me.StatusStripDownloadMan.PerformLayout()
        Me.SplitContainerDownload.Panel1.ResumeLayout(False)
        Me.SplitContainerDownload.Panel1.PerformLayout()
        Me.SplitContainerDownload.Panel2.ResumeLayout(False)
        Me.SplitContainerDownload.Panel2.PerformLayout()
        CType(Me.SplitContainerDownload, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDownload.ResumeLayout(False)
        Me.pnlMP3Char.ResumeLayout(False)
        CType(Me.pbAboutRemString, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMP3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuMP3DGV.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStripDownloadMan As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3OpenTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3CloseTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3HelpTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3AboutTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStripDownloadMan As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvMP3 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FolderBrowserDialogDownload As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolTipMP3Manager As System.Windows.Forms.ToolTip
    Friend WithEvents lblStatusMP3BarFileCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BackgroundWorkerFindFiles As System.ComponentModel.BackgroundWorker
    Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MP3ExportTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordDocumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcelWorkbookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MP3AboutAudioFileFormatsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackgroundWorkerImportFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents MP3EraseTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusMP3General As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusMP3Load As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusMP3BarDataType As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MP3AboutVideoFileFormatsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3EraseAudioTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3EraseVideoTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3EraseRejectsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MP3SwitchDBTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3AudioDBOpenTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3VideoDBOpenTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3SearchTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3SelectAllTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3ImportTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3AudioRejectsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3DuplicatesTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MP3ExceptionsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDownload As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbMP3Space1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbMP3Space2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslDLMain As System.Windows.Forms.ToolStripLabel
End Class
