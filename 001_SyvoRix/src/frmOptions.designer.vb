Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.pnlOptionsGen = New System.Windows.Forms.Panel
        Me.checkOptGenUpdate = New System.Windows.Forms.CheckBox
        Me.pbOptGenRatingInfo = New System.Windows.Forms.PictureBox
        Me.cbOptGenRating = New System.Windows.Forms.ComboBox
        Me.lblOptGenRating = New System.Windows.Forms.Label
        Me.checkOptGenEscapePrompt = New System.Windows.Forms.CheckBox
        Me.checkOptGenEscape = New System.Windows.Forms.CheckBox
        Me.checkOptGenOpenState = New System.Windows.Forms.CheckBox
        Me.lblOptGenHead = New System.Windows.Forms.Label
        Me.pbOptGenHead = New System.Windows.Forms.PictureBox
        Me.lblOptGenSub = New System.Windows.Forms.Label
        Me.splitOptionsMain = New System.Windows.Forms.SplitContainer
        Me.lblOptionsTip = New System.Windows.Forms.Label
        Me.lblOptionsBac = New System.Windows.Forms.Label
        Me.lblOptionsFol = New System.Windows.Forms.Label
        Me.lblOptionsApp = New System.Windows.Forms.Label
        Me.lblOptionsGen = New System.Windows.Forms.Label
        Me.btnOptionsVA = New System.Windows.Forms.Button
        Me.btnOptionsCass = New System.Windows.Forms.Button
        Me.btnOptionsWLE = New System.Windows.Forms.Button
        Me.btnOptionsCat = New System.Windows.Forms.Button
        Me.pnlOptionsApp = New System.Windows.Forms.Panel
        Me.pnlOptAppHeadTextAlign = New System.Windows.Forms.Panel
        Me.lblOptAppAlignBR = New System.Windows.Forms.Label
        Me.lblOptAppAlignBC = New System.Windows.Forms.Label
        Me.lblOptAppAlignBL = New System.Windows.Forms.Label
        Me.lblOptAppAlignMR = New System.Windows.Forms.Label
        Me.lblOptAppAlignMC = New System.Windows.Forms.Label
        Me.lblOptAppAlignML = New System.Windows.Forms.Label
        Me.lblOptAppAlignTR = New System.Windows.Forms.Label
        Me.lblOptAppAlignTC = New System.Windows.Forms.Label
        Me.lblOptAppAlignTL = New System.Windows.Forms.Label
        Me.btnOptAppRowContAlign = New System.Windows.Forms.Button
        Me.cbOptAppHeadHeight = New System.Windows.Forms.ComboBox
        Me.btnOptAppHeadTxtAlign = New System.Windows.Forms.Button
        Me.checkOptAppHeadHeight = New System.Windows.Forms.CheckBox
        Me.btnOptAppDefault = New System.Windows.Forms.Button
        Me.lblOptAppRowSampleB = New System.Windows.Forms.Label
        Me.lblOptAppRowSampleA = New System.Windows.Forms.Label
        Me.lblOptAppHeadSample = New System.Windows.Forms.Label
        Me.lblOptAppGridSample = New System.Windows.Forms.Label
        Me.btnOptAppColorRowFont = New System.Windows.Forms.Button
        Me.btnOptAppColorRowBackAlt = New System.Windows.Forms.Button
        Me.btnOptAppColorRowBack = New System.Windows.Forms.Button
        Me.btnOptAppFontHead = New System.Windows.Forms.Button
        Me.btnOptAppColorFont = New System.Windows.Forms.Button
        Me.btnOptAppColorHead = New System.Windows.Forms.Button
        Me.btnOptAppColorBack = New System.Windows.Forms.Button
        Me.lblOptAppHead = New System.Windows.Forms.Label
        Me.pbOptAppHead = New System.Windows.Forms.PictureBox
        Me.lblOptAppSub = New System.Windows.Forms.Label
        Me.pnlOptionsTips = New System.Windows.Forms.Panel
        Me.lblOptTipsContent = New System.Windows.Forms.Label
        Me.lblOptTipsHead = New System.Windows.Forms.Label
        Me.pbOptTipsHead = New System.Windows.Forms.PictureBox
        Me.lblOptTipsSub = New System.Windows.Forms.Label
        Me.pnlOptionsCat = New System.Windows.Forms.Panel
        Me.StatusStripCatNr = New System.Windows.Forms.StatusStrip
        Me.tsslStatusCatNr = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslWaitCatNr = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnOptCatCopyFile = New System.Windows.Forms.Button
        Me.btnOptCatAddNr = New System.Windows.Forms.Button
        Me.dgvOptCatNr = New System.Windows.Forms.DataGridView
        Me.cbOptCatSelectDB = New System.Windows.Forms.ComboBox
        Me.lblOptCatSelectDB = New System.Windows.Forms.Label
        Me.lblOptCatDescr = New System.Windows.Forms.Label
        Me.lblOptCatNrHead = New System.Windows.Forms.Label
        Me.pbOptCatNrHead = New System.Windows.Forms.PictureBox
        Me.lblOptCatNrSub = New System.Windows.Forms.Label
        Me.pnlOptionsWLE = New System.Windows.Forms.Panel
        Me.StatusStripOptWLE = New System.Windows.Forms.StatusStrip
        Me.tsslStatusWLE = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslWaitWLE = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnOptWLEErase = New System.Windows.Forms.Button
        Me.btnOptWLERemove = New System.Windows.Forms.Button
        Me.dgvOptWLE = New System.Windows.Forms.DataGridView
        Me.btnOptWLESearch = New System.Windows.Forms.Button
        Me.lblOptWLESearch = New System.Windows.Forms.Label
        Me.lblOptWLEDescr = New System.Windows.Forms.Label
        Me.lblOptWLEHead = New System.Windows.Forms.Label
        Me.pbOptWLEHead = New System.Windows.Forms.PictureBox
        Me.lblOptWLESub = New System.Windows.Forms.Label
        Me.pnlOptionsCass = New System.Windows.Forms.Panel
        Me.lblOptCassSearch = New System.Windows.Forms.Label
        Me.StatusStripCass = New System.Windows.Forms.StatusStrip
        Me.tsslStatusCass = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslWaitCass = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnOptCassVideo = New System.Windows.Forms.Button
        Me.btnOptCassCopyFile = New System.Windows.Forms.Button
        Me.btnOptCassUpdate = New System.Windows.Forms.Button
        Me.lblOptCassUpdate = New System.Windows.Forms.Label
        Me.dgvOptCass = New System.Windows.Forms.DataGridView
        Me.btnOptCassAudio = New System.Windows.Forms.Button
        Me.checkOptCassObtained = New System.Windows.Forms.CheckBox
        Me.lblOptCassDescr = New System.Windows.Forms.Label
        Me.lblOptCassHead = New System.Windows.Forms.Label
        Me.pbOptCassHead = New System.Windows.Forms.PictureBox
        Me.lblOptCassSub = New System.Windows.Forms.Label
        Me.pnlOptionsFol = New System.Windows.Forms.Panel
        Me.btnOptFolFileClear = New System.Windows.Forms.Button
        Me.btnOptFolLyricClear = New System.Windows.Forms.Button
        Me.btnOptFolNoteClear = New System.Windows.Forms.Button
        Me.checkOptFolVideo = New System.Windows.Forms.CheckBox
        Me.checkOptFolMusic = New System.Windows.Forms.CheckBox
        Me.btnOptFolFile = New System.Windows.Forms.Button
        Me.btnOptFolLyric = New System.Windows.Forms.Button
        Me.btnOptFolNote = New System.Windows.Forms.Button
        Me.txtOptFolFile = New System.Windows.Forms.TextBox
        Me.txtOptFolLyric = New System.Windows.Forms.TextBox
        Me.txtOptFolNote = New System.Windows.Forms.TextBox
        Me.lblOptFolFile = New System.Windows.Forms.Label
        Me.lblOptFolLyric = New System.Windows.Forms.Label
        Me.lblOptFolNote = New System.Windows.Forms.Label
        Me.lblOptFolHead = New System.Windows.Forms.Label
        Me.pbOptFolHead = New System.Windows.Forms.PictureBox
        Me.lblOptFolSub = New System.Windows.Forms.Label
        Me.btnOptionsOK = New System.Windows.Forms.Button
        Me.btnOptionsCancel = New System.Windows.Forms.Button
        Me.btnOptionsApply = New System.Windows.Forms.Button
        Me.pnlOptionsBackup = New System.Windows.Forms.Panel
        Me.btnOptBackupManual = New System.Windows.Forms.Button
        Me.cbOptBackupDB = New System.Windows.Forms.ComboBox
        Me.lblOptBackupManual = New System.Windows.Forms.Label
        Me.checkOptBackupTimeStamp = New System.Windows.Forms.CheckBox
        Me.gbOptBackupAuto = New System.Windows.Forms.GroupBox
        Me.checkOptBackupAuto = New System.Windows.Forms.CheckBox
        Me.lblOptBackupAutoDescr = New System.Windows.Forms.Label
        Me.cbOptBackupInterval = New System.Windows.Forms.ComboBox
        Me.lblOptBackupInterval = New System.Windows.Forms.Label
        Me.gbOptBackupRestore = New System.Windows.Forms.GroupBox
        Me.btnOptBackupRestore = New System.Windows.Forms.Button
        Me.lblOptBackupWarning = New System.Windows.Forms.Label
        Me.lblOptBackupRestore = New System.Windows.Forms.Label
        Me.lblOptBackupUseFolder = New System.Windows.Forms.Label
        Me.btnOptBackupUseFolderClear = New System.Windows.Forms.Button
        Me.lblOptBackupHead = New System.Windows.Forms.Label
        Me.pbOptBackupHead = New System.Windows.Forms.PictureBox
        Me.lblOptBackupSub = New System.Windows.Forms.Label
        Me.btnOptBackupUseFolder = New System.Windows.Forms.Button
        Me.txtOptBackupUseFolder = New System.Windows.Forms.TextBox
        Me.ToolTipOptions = New System.Windows.Forms.ToolTip(Me.components)
        Me.ColorDialogOptions = New System.Windows.Forms.ColorDialog
        Me.FontDialogOptions = New System.Windows.Forms.FontDialog
        Me.FolderBrowserDialogOptions = New System.Windows.Forms.FolderBrowserDialog
        Me.pnlOptionsCompSong = New System.Windows.Forms.Panel
        Me.StatusStripOptCompSong = New System.Windows.Forms.StatusStrip
        Me.tsslStatusCompSong = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsslWaitCompSong = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnOptCompSongCopyFile = New System.Windows.Forms.Button
        Me.btnOptCompSongSearch = New System.Windows.Forms.Button
        Me.lblOptCompSongSearch = New System.Windows.Forms.Label
        Me.dgvOptCompSong = New System.Windows.Forms.DataGridView
        Me.lblOptCompSongDescr = New System.Windows.Forms.Label
        Me.lblOptCompSongHead = New System.Windows.Forms.Label
        Me.pbOptCompSongHead = New System.Windows.Forms.PictureBox
        Me.lblOptCompSongSub = New System.Windows.Forms.Label
        Me.pnlOptionsGen.SuspendLayout()
        CType(Me.pbOptGenRatingInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOptGenHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.splitOptionsMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitOptionsMain.Panel1.SuspendLayout()
        Me.splitOptionsMain.Panel2.SuspendLayout()
        Me.splitOptionsMain.SuspendLayout()
        Me.pnlOptionsApp.SuspendLayout()
        Me.pnlOptAppHeadTextAlign.SuspendLayout()
        CType(Me.pbOptAppHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsTips.SuspendLayout()
        CType(Me.pbOptTipsHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsCat.SuspendLayout()
        Me.StatusStripCatNr.SuspendLayout()
        CType(Me.dgvOptCatNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOptCatNrHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsWLE.SuspendLayout()
        Me.StatusStripOptWLE.SuspendLayout()
        CType(Me.dgvOptWLE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOptWLEHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsCass.SuspendLayout()
        Me.StatusStripCass.SuspendLayout()
        CType(Me.dgvOptCass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOptCassHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsFol.SuspendLayout()
        CType(Me.pbOptFolHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsBackup.SuspendLayout()
        Me.gbOptBackupAuto.SuspendLayout()
        Me.gbOptBackupRestore.SuspendLayout()
        CType(Me.pbOptBackupHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptionsCompSong.SuspendLayout()
        Me.StatusStripOptCompSong.SuspendLayout()
        CType(Me.dgvOptCompSong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOptCompSongHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOptionsGen
        '
        Me.pnlOptionsGen.BackColor = System.Drawing.Color.Silver
        Me.pnlOptionsGen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsGen.Controls.Add(Me.checkOptGenUpdate)
        Me.pnlOptionsGen.Controls.Add(Me.pbOptGenRatingInfo)
        Me.pnlOptionsGen.Controls.Add(Me.cbOptGenRating)
        Me.pnlOptionsGen.Controls.Add(Me.lblOptGenRating)
        Me.pnlOptionsGen.Controls.Add(Me.checkOptGenEscapePrompt)
        Me.pnlOptionsGen.Controls.Add(Me.checkOptGenEscape)
        Me.pnlOptionsGen.Controls.Add(Me.checkOptGenOpenState)
        Me.pnlOptionsGen.Controls.Add(Me.lblOptGenHead)
        Me.pnlOptionsGen.Controls.Add(Me.pbOptGenHead)
        Me.pnlOptionsGen.Controls.Add(Me.lblOptGenSub)
        Me.pnlOptionsGen.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsGen.Name = "pnlOptionsGen"
        Me.pnlOptionsGen.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsGen.TabIndex = 1
        '
        'checkOptGenUpdate
        '
        Me.checkOptGenUpdate.AutoSize = True
        Me.checkOptGenUpdate.Location = New System.Drawing.Point(15, 154)
        Me.checkOptGenUpdate.Name = "checkOptGenUpdate"
        Me.checkOptGenUpdate.Size = New System.Drawing.Size(195, 17)
        Me.checkOptGenUpdate.TabIndex = 9
        Me.checkOptGenUpdate.Text = "Always check for updates at startup"
        Me.checkOptGenUpdate.UseVisualStyleBackColor = True
        '
        'pbOptGenRatingInfo
        '
        Me.pbOptGenRatingInfo.BackgroundImage = My.Resources.Resources.about_this_16
        Me.pbOptGenRatingInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptGenRatingInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbOptGenRatingInfo.Location = New System.Drawing.Point(426, 186)
        Me.pbOptGenRatingInfo.Name = "pbOptGenRatingInfo"
        Me.pbOptGenRatingInfo.Size = New System.Drawing.Size(20, 20)
        Me.pbOptGenRatingInfo.TabIndex = 8
        Me.pbOptGenRatingInfo.TabStop = False
        Me.ToolTipOptions.SetToolTip(Me.pbOptGenRatingInfo, "Get information on the internet")
        '
        'cbOptGenRating
        '
        Me.cbOptGenRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOptGenRating.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOptGenRating.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbOptGenRating.FormattingEnabled = True
        Me.cbOptGenRating.Items.AddRange(New Object() {"United States", "United Kingdom", "South Africa"})
        Me.cbOptGenRating.Location = New System.Drawing.Point(220, 185)
        Me.cbOptGenRating.Name = "cbOptGenRating"
        Me.cbOptGenRating.Size = New System.Drawing.Size(200, 23)
        Me.cbOptGenRating.TabIndex = 7
        '
        'lblOptGenRating
        '
        Me.lblOptGenRating.AutoSize = True
        Me.lblOptGenRating.Location = New System.Drawing.Point(14, 190)
        Me.lblOptGenRating.Name = "lblOptGenRating"
        Me.lblOptGenRating.Size = New System.Drawing.Size(201, 13)
        Me.lblOptGenRating.TabIndex = 6
        Me.lblOptGenRating.Text = "Use Film Rating System from this country:"
        '
        'checkOptGenEscapePrompt
        '
        Me.checkOptGenEscapePrompt.AutoSize = True
        Me.checkOptGenEscapePrompt.Location = New System.Drawing.Point(15, 131)
        Me.checkOptGenEscapePrompt.Name = "checkOptGenEscapePrompt"
        Me.checkOptGenEscapePrompt.Size = New System.Drawing.Size(154, 17)
        Me.checkOptGenEscapePrompt.TabIndex = 5
        Me.checkOptGenEscapePrompt.Text = "Warning on application exit"
        Me.checkOptGenEscapePrompt.UseVisualStyleBackColor = True
        '
        'checkOptGenEscape
        '
        Me.checkOptGenEscape.AutoSize = True
        Me.checkOptGenEscape.Location = New System.Drawing.Point(15, 108)
        Me.checkOptGenEscape.Name = "checkOptGenEscape"
        Me.checkOptGenEscape.Size = New System.Drawing.Size(170, 17)
        Me.checkOptGenEscape.TabIndex = 4
        Me.checkOptGenEscape.Text = "Escape to exit Media Manager"
        Me.checkOptGenEscape.UseVisualStyleBackColor = True
        '
        'checkOptGenOpenState
        '
        Me.checkOptGenOpenState.AutoSize = True
        Me.checkOptGenOpenState.Location = New System.Drawing.Point(15, 85)
        Me.checkOptGenOpenState.Name = "checkOptGenOpenState"
        Me.checkOptGenOpenState.Size = New System.Drawing.Size(216, 17)
        Me.checkOptGenOpenState.TabIndex = 3
        Me.checkOptGenOpenState.Text = "Start Media Manager in full screen mode"
        Me.checkOptGenOpenState.UseVisualStyleBackColor = True
        '
        'lblOptGenHead
        '
        Me.lblOptGenHead.AutoSize = True
        Me.lblOptGenHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptGenHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptGenHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptGenHead.Location = New System.Drawing.Point(70, 22)
        Me.lblOptGenHead.Name = "lblOptGenHead"
        Me.lblOptGenHead.Size = New System.Drawing.Size(149, 25)
        Me.lblOptGenHead.TabIndex = 2
        Me.lblOptGenHead.Text = "General Options"
        '
        'pbOptGenHead
        '
        Me.pbOptGenHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptGenHead.BackgroundImage = My.Resources.Resources.general_options_48
        Me.pbOptGenHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptGenHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptGenHead.Name = "pbOptGenHead"
        Me.pbOptGenHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptGenHead.TabIndex = 1
        Me.pbOptGenHead.TabStop = False
        '
        'lblOptGenSub
        '
        Me.lblOptGenSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptGenSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptGenSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptGenSub.Name = "lblOptGenSub"
        Me.lblOptGenSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptGenSub.TabIndex = 0
        '
        'splitOptionsMain
        '
        Me.splitOptionsMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.splitOptionsMain.Location = New System.Drawing.Point(7, 5)
        Me.splitOptionsMain.Name = "splitOptionsMain"
        Me.splitOptionsMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splitOptionsMain.Panel1
        '
        Me.splitOptionsMain.Panel1.BackColor = System.Drawing.Color.Gray
        Me.splitOptionsMain.Panel1.Controls.Add(Me.lblOptionsTip)
        Me.splitOptionsMain.Panel1.Controls.Add(Me.lblOptionsBac)
        Me.splitOptionsMain.Panel1.Controls.Add(Me.lblOptionsFol)
        Me.splitOptionsMain.Panel1.Controls.Add(Me.lblOptionsApp)
        Me.splitOptionsMain.Panel1.Controls.Add(Me.lblOptionsGen)
        '
        'splitOptionsMain.Panel2
        '
        Me.splitOptionsMain.Panel2.BackColor = System.Drawing.Color.Gray
        Me.splitOptionsMain.Panel2.Controls.Add(Me.btnOptionsVA)
        Me.splitOptionsMain.Panel2.Controls.Add(Me.btnOptionsCass)
        Me.splitOptionsMain.Panel2.Controls.Add(Me.btnOptionsWLE)
        Me.splitOptionsMain.Panel2.Controls.Add(Me.btnOptionsCat)
        Me.splitOptionsMain.Size = New System.Drawing.Size(195, 470)
        Me.splitOptionsMain.SplitterDistance = 225
        Me.splitOptionsMain.TabIndex = 2
        '
        'lblOptionsTip
        '
        Me.lblOptionsTip.AutoSize = True
        Me.lblOptionsTip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOptionsTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsTip.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblOptionsTip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOptionsTip.Location = New System.Drawing.Point(10, 115)
        Me.lblOptionsTip.Name = "lblOptionsTip"
        Me.lblOptionsTip.Size = New System.Drawing.Size(36, 18)
        Me.lblOptionsTip.TabIndex = 4
        Me.lblOptionsTip.Text = "Tips"
        Me.lblOptionsTip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptionsBac
        '
        Me.lblOptionsBac.AutoSize = True
        Me.lblOptionsBac.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOptionsBac.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsBac.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblOptionsBac.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOptionsBac.Location = New System.Drawing.Point(10, 90)
        Me.lblOptionsBac.Name = "lblOptionsBac"
        Me.lblOptionsBac.Size = New System.Drawing.Size(143, 18)
        Me.lblOptionsBac.TabIndex = 3
        Me.lblOptionsBac.Text = "Backup and Restore"
        Me.lblOptionsBac.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptionsFol
        '
        Me.lblOptionsFol.AutoSize = True
        Me.lblOptionsFol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOptionsFol.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsFol.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblOptionsFol.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOptionsFol.Location = New System.Drawing.Point(10, 65)
        Me.lblOptionsFol.Name = "lblOptionsFol"
        Me.lblOptionsFol.Size = New System.Drawing.Size(108, 18)
        Me.lblOptionsFol.TabIndex = 2
        Me.lblOptionsFol.Text = "Default Folders"
        Me.lblOptionsFol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptionsApp
        '
        Me.lblOptionsApp.AutoSize = True
        Me.lblOptionsApp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOptionsApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsApp.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblOptionsApp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOptionsApp.Location = New System.Drawing.Point(10, 40)
        Me.lblOptionsApp.Name = "lblOptionsApp"
        Me.lblOptionsApp.Size = New System.Drawing.Size(86, 18)
        Me.lblOptionsApp.TabIndex = 1
        Me.lblOptionsApp.Text = "Appearance"
        Me.lblOptionsApp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptionsGen
        '
        Me.lblOptionsGen.AutoSize = True
        Me.lblOptionsGen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOptionsGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionsGen.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblOptionsGen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOptionsGen.Location = New System.Drawing.Point(10, 15)
        Me.lblOptionsGen.Name = "lblOptionsGen"
        Me.lblOptionsGen.Size = New System.Drawing.Size(60, 18)
        Me.lblOptionsGen.TabIndex = 0
        Me.lblOptionsGen.Text = "General"
        Me.lblOptionsGen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOptionsVA
        '
        Me.btnOptionsVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsVA.ForeColor = System.Drawing.Color.Black
        Me.btnOptionsVA.Image = My.Resources.Resources.opbtn_va_compsong_check_32
        Me.btnOptionsVA.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOptionsVA.Location = New System.Drawing.Point(9, 178)
        Me.btnOptionsVA.Name = "btnOptionsVA"
        Me.btnOptionsVA.Size = New System.Drawing.Size(175, 50)
        Me.btnOptionsVA.TabIndex = 8
        Me.btnOptionsVA.Text = "VA Compilation Check"
        Me.btnOptionsVA.UseVisualStyleBackColor = True
        '
        'btnOptionsCass
        '
        Me.btnOptionsCass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsCass.ForeColor = System.Drawing.Color.Black
        Me.btnOptionsCass.Image = My.Resources.Resources.opbtn_cass_to_disc_32
        Me.btnOptionsCass.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOptionsCass.Location = New System.Drawing.Point(9, 122)
        Me.btnOptionsCass.Name = "btnOptionsCass"
        Me.btnOptionsCass.Size = New System.Drawing.Size(175, 50)
        Me.btnOptionsCass.TabIndex = 2
        Me.btnOptionsCass.Text = "Cassette/Disc Status"
        Me.btnOptionsCass.UseVisualStyleBackColor = True
        '
        'btnOptionsWLE
        '
        Me.btnOptionsWLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsWLE.ForeColor = System.Drawing.Color.Black
        Me.btnOptionsWLE.Image = My.Resources.Resources.opbtn_wishlist_eliminate_32
        Me.btnOptionsWLE.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOptionsWLE.Location = New System.Drawing.Point(9, 66)
        Me.btnOptionsWLE.Name = "btnOptionsWLE"
        Me.btnOptionsWLE.Size = New System.Drawing.Size(175, 50)
        Me.btnOptionsWLE.TabIndex = 1
        Me.btnOptionsWLE.Text = "Wish List Eliminator"
        Me.btnOptionsWLE.UseVisualStyleBackColor = True
        '
        'btnOptionsCat
        '
        Me.btnOptionsCat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsCat.ForeColor = System.Drawing.Color.Black
        Me.btnOptionsCat.Image = My.Resources.Resources.opbtn_missing_catnr_32
        Me.btnOptionsCat.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnOptionsCat.Location = New System.Drawing.Point(9, 10)
        Me.btnOptionsCat.Name = "btnOptionsCat"
        Me.btnOptionsCat.Size = New System.Drawing.Size(175, 50)
        Me.btnOptionsCat.TabIndex = 0
        Me.btnOptionsCat.Text = "Missing Catalog Numbers"
        Me.btnOptionsCat.UseVisualStyleBackColor = True
        '
        'pnlOptionsApp
        '
        Me.pnlOptionsApp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsApp.Controls.Add(Me.pnlOptAppHeadTextAlign)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppRowContAlign)
        Me.pnlOptionsApp.Controls.Add(Me.cbOptAppHeadHeight)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppHeadTxtAlign)
        Me.pnlOptionsApp.Controls.Add(Me.checkOptAppHeadHeight)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppDefault)
        Me.pnlOptionsApp.Controls.Add(Me.lblOptAppRowSampleB)
        Me.pnlOptionsApp.Controls.Add(Me.lblOptAppRowSampleA)
        Me.pnlOptionsApp.Controls.Add(Me.lblOptAppHeadSample)
        Me.pnlOptionsApp.Controls.Add(Me.lblOptAppGridSample)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppColorRowFont)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppColorRowBackAlt)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppColorRowBack)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppFontHead)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppColorFont)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppColorHead)
        Me.pnlOptionsApp.Controls.Add(Me.btnOptAppColorBack)
        Me.pnlOptionsApp.Controls.Add(Me.lblOptAppHead)
        Me.pnlOptionsApp.Controls.Add(Me.pbOptAppHead)
        Me.pnlOptionsApp.Controls.Add(Me.lblOptAppSub)
        Me.pnlOptionsApp.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsApp.Name = "pnlOptionsApp"
        Me.pnlOptionsApp.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsApp.TabIndex = 3
        '
        'pnlOptAppHeadTextAlign
        '
        Me.pnlOptAppHeadTextAlign.BackColor = System.Drawing.Color.Silver
        Me.pnlOptAppHeadTextAlign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignBR)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignBC)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignBL)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignMR)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignMC)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignML)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignTR)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignTC)
        Me.pnlOptAppHeadTextAlign.Controls.Add(Me.lblOptAppAlignTL)
        Me.pnlOptAppHeadTextAlign.Location = New System.Drawing.Point(260, 172)
        Me.pnlOptAppHeadTextAlign.Name = "pnlOptAppHeadTextAlign"
        Me.pnlOptAppHeadTextAlign.Size = New System.Drawing.Size(199, 100)
        Me.pnlOptAppHeadTextAlign.TabIndex = 17
        Me.pnlOptAppHeadTextAlign.Visible = False
        '
        'lblOptAppAlignBR
        '
        Me.lblOptAppAlignBR.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignBR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignBR.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignBR.Location = New System.Drawing.Point(132, 66)
        Me.lblOptAppAlignBR.Name = "lblOptAppAlignBR"
        Me.lblOptAppAlignBR.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignBR.TabIndex = 8
        Me.lblOptAppAlignBR.Text = "Text"
        Me.lblOptAppAlignBR.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblOptAppAlignBC
        '
        Me.lblOptAppAlignBC.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignBC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignBC.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignBC.Location = New System.Drawing.Point(67, 66)
        Me.lblOptAppAlignBC.Name = "lblOptAppAlignBC"
        Me.lblOptAppAlignBC.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignBC.TabIndex = 7
        Me.lblOptAppAlignBC.Text = "Text"
        Me.lblOptAppAlignBC.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblOptAppAlignBL
        '
        Me.lblOptAppAlignBL.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignBL.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignBL.Location = New System.Drawing.Point(2, 66)
        Me.lblOptAppAlignBL.Name = "lblOptAppAlignBL"
        Me.lblOptAppAlignBL.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignBL.TabIndex = 6
        Me.lblOptAppAlignBL.Text = "Text"
        Me.lblOptAppAlignBL.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblOptAppAlignMR
        '
        Me.lblOptAppAlignMR.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignMR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignMR.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignMR.Location = New System.Drawing.Point(132, 34)
        Me.lblOptAppAlignMR.Name = "lblOptAppAlignMR"
        Me.lblOptAppAlignMR.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignMR.TabIndex = 5
        Me.lblOptAppAlignMR.Text = "Text"
        Me.lblOptAppAlignMR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOptAppAlignMC
        '
        Me.lblOptAppAlignMC.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblOptAppAlignMC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignMC.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignMC.Location = New System.Drawing.Point(67, 34)
        Me.lblOptAppAlignMC.Name = "lblOptAppAlignMC"
        Me.lblOptAppAlignMC.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignMC.TabIndex = 4
        Me.lblOptAppAlignMC.Text = "Text"
        Me.lblOptAppAlignMC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOptAppAlignML
        '
        Me.lblOptAppAlignML.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignML.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignML.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignML.Location = New System.Drawing.Point(2, 34)
        Me.lblOptAppAlignML.Name = "lblOptAppAlignML"
        Me.lblOptAppAlignML.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignML.TabIndex = 3
        Me.lblOptAppAlignML.Text = "Text"
        Me.lblOptAppAlignML.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptAppAlignTR
        '
        Me.lblOptAppAlignTR.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignTR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignTR.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignTR.Location = New System.Drawing.Point(132, 2)
        Me.lblOptAppAlignTR.Name = "lblOptAppAlignTR"
        Me.lblOptAppAlignTR.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignTR.TabIndex = 2
        Me.lblOptAppAlignTR.Text = "Text"
        Me.lblOptAppAlignTR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOptAppAlignTC
        '
        Me.lblOptAppAlignTC.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignTC.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignTC.Location = New System.Drawing.Point(67, 2)
        Me.lblOptAppAlignTC.Name = "lblOptAppAlignTC"
        Me.lblOptAppAlignTC.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignTC.TabIndex = 1
        Me.lblOptAppAlignTC.Text = "Text"
        Me.lblOptAppAlignTC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOptAppAlignTL
        '
        Me.lblOptAppAlignTL.BackColor = System.Drawing.Color.White
        Me.lblOptAppAlignTL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppAlignTL.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppAlignTL.Location = New System.Drawing.Point(2, 2)
        Me.lblOptAppAlignTL.Name = "lblOptAppAlignTL"
        Me.lblOptAppAlignTL.Size = New System.Drawing.Size(63, 30)
        Me.lblOptAppAlignTL.TabIndex = 0
        Me.lblOptAppAlignTL.Text = "Text"
        '
        'btnOptAppRowContAlign
        '
        Me.btnOptAppRowContAlign.Image = My.Resources.Resources.Text_align_justify_16
        Me.btnOptAppRowContAlign.Location = New System.Drawing.Point(250, 147)
        Me.btnOptAppRowContAlign.Name = "btnOptAppRowContAlign"
        Me.btnOptAppRowContAlign.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppRowContAlign.TabIndex = 19
        Me.btnOptAppRowContAlign.Text = "Align row contents"
        Me.btnOptAppRowContAlign.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppRowContAlign.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppRowContAlign.UseVisualStyleBackColor = True
        '
        'cbOptAppHeadHeight
        '
        Me.cbOptAppHeadHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOptAppHeadHeight.Enabled = False
        Me.cbOptAppHeadHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOptAppHeadHeight.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbOptAppHeadHeight.FormattingEnabled = True
        Me.cbOptAppHeadHeight.Location = New System.Drawing.Point(410, 85)
        Me.cbOptAppHeadHeight.Name = "cbOptAppHeadHeight"
        Me.cbOptAppHeadHeight.Size = New System.Drawing.Size(50, 23)
        Me.cbOptAppHeadHeight.TabIndex = 18
        '
        'btnOptAppHeadTxtAlign
        '
        Me.btnOptAppHeadTxtAlign.Image = My.Resources.Resources.Text_align_justify_16
        Me.btnOptAppHeadTxtAlign.Location = New System.Drawing.Point(250, 116)
        Me.btnOptAppHeadTxtAlign.Name = "btnOptAppHeadTxtAlign"
        Me.btnOptAppHeadTxtAlign.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppHeadTxtAlign.TabIndex = 16
        Me.btnOptAppHeadTxtAlign.Text = "Align column header text"
        Me.btnOptAppHeadTxtAlign.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppHeadTxtAlign.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppHeadTxtAlign.UseVisualStyleBackColor = True
        '
        'checkOptAppHeadHeight
        '
        Me.checkOptAppHeadHeight.AutoSize = True
        Me.checkOptAppHeadHeight.Location = New System.Drawing.Point(250, 88)
        Me.checkOptAppHeadHeight.Name = "checkOptAppHeadHeight"
        Me.checkOptAppHeadHeight.Size = New System.Drawing.Size(160, 17)
        Me.checkOptAppHeadHeight.TabIndex = 15
        Me.checkOptAppHeadHeight.Text = "Adjust column header height"
        Me.checkOptAppHeadHeight.UseVisualStyleBackColor = True
        '
        'btnOptAppDefault
        '
        Me.btnOptAppDefault.Location = New System.Drawing.Point(385, 437)
        Me.btnOptAppDefault.Name = "btnOptAppDefault"
        Me.btnOptAppDefault.Size = New System.Drawing.Size(75, 23)
        Me.btnOptAppDefault.TabIndex = 14
        Me.btnOptAppDefault.Text = "Default"
        Me.btnOptAppDefault.UseVisualStyleBackColor = True
        '
        'lblOptAppRowSampleB
        '
        Me.lblOptAppRowSampleB.BackColor = System.Drawing.Color.White
        Me.lblOptAppRowSampleB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppRowSampleB.Location = New System.Drawing.Point(30, 370)
        Me.lblOptAppRowSampleB.Name = "lblOptAppRowSampleB"
        Me.lblOptAppRowSampleB.Size = New System.Drawing.Size(420, 20)
        Me.lblOptAppRowSampleB.TabIndex = 13
        Me.lblOptAppRowSampleB.Text = "Sample Data Row Alternating"
        Me.lblOptAppRowSampleB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptAppRowSampleA
        '
        Me.lblOptAppRowSampleA.BackColor = System.Drawing.Color.White
        Me.lblOptAppRowSampleA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppRowSampleA.Location = New System.Drawing.Point(30, 349)
        Me.lblOptAppRowSampleA.Name = "lblOptAppRowSampleA"
        Me.lblOptAppRowSampleA.Size = New System.Drawing.Size(420, 20)
        Me.lblOptAppRowSampleA.TabIndex = 12
        Me.lblOptAppRowSampleA.Text = "Sample Data Row"
        Me.lblOptAppRowSampleA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptAppHeadSample
        '
        Me.lblOptAppHeadSample.BackColor = System.Drawing.Color.White
        Me.lblOptAppHeadSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppHeadSample.Location = New System.Drawing.Point(30, 325)
        Me.lblOptAppHeadSample.Name = "lblOptAppHeadSample"
        Me.lblOptAppHeadSample.Size = New System.Drawing.Size(420, 23)
        Me.lblOptAppHeadSample.TabIndex = 11
        Me.lblOptAppHeadSample.Text = "Sample Headings"
        Me.lblOptAppHeadSample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOptAppGridSample
        '
        Me.lblOptAppGridSample.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblOptAppGridSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppGridSample.Location = New System.Drawing.Point(30, 325)
        Me.lblOptAppGridSample.Name = "lblOptAppGridSample"
        Me.lblOptAppGridSample.Size = New System.Drawing.Size(420, 100)
        Me.lblOptAppGridSample.TabIndex = 10
        '
        'btnOptAppColorRowFont
        '
        Me.btnOptAppColorRowFont.Image = CType(resources.GetObject("btnOptAppColorRowFont.Image"), System.Drawing.Image)
        Me.btnOptAppColorRowFont.Location = New System.Drawing.Point(15, 271)
        Me.btnOptAppColorRowFont.Name = "btnOptAppColorRowFont"
        Me.btnOptAppColorRowFont.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppColorRowFont.TabIndex = 9
        Me.btnOptAppColorRowFont.Text = "Row font color"
        Me.btnOptAppColorRowFont.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppColorRowFont.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppColorRowFont.UseVisualStyleBackColor = True
        '
        'btnOptAppColorRowBackAlt
        '
        Me.btnOptAppColorRowBackAlt.Image = CType(resources.GetObject("btnOptAppColorRowBackAlt.Image"), System.Drawing.Image)
        Me.btnOptAppColorRowBackAlt.Location = New System.Drawing.Point(15, 240)
        Me.btnOptAppColorRowBackAlt.Name = "btnOptAppColorRowBackAlt"
        Me.btnOptAppColorRowBackAlt.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppColorRowBackAlt.TabIndex = 8
        Me.btnOptAppColorRowBackAlt.Text = "Row background alternating color"
        Me.btnOptAppColorRowBackAlt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppColorRowBackAlt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppColorRowBackAlt.UseVisualStyleBackColor = True
        '
        'btnOptAppColorRowBack
        '
        Me.btnOptAppColorRowBack.Image = CType(resources.GetObject("btnOptAppColorRowBack.Image"), System.Drawing.Image)
        Me.btnOptAppColorRowBack.Location = New System.Drawing.Point(15, 209)
        Me.btnOptAppColorRowBack.Name = "btnOptAppColorRowBack"
        Me.btnOptAppColorRowBack.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppColorRowBack.TabIndex = 7
        Me.btnOptAppColorRowBack.Text = "Row background color"
        Me.btnOptAppColorRowBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppColorRowBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppColorRowBack.UseVisualStyleBackColor = True
        '
        'btnOptAppFontHead
        '
        Me.btnOptAppFontHead.Image = My.Resources.Resources.fontview_16
        Me.btnOptAppFontHead.Location = New System.Drawing.Point(15, 178)
        Me.btnOptAppFontHead.Name = "btnOptAppFontHead"
        Me.btnOptAppFontHead.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppFontHead.TabIndex = 6
        Me.btnOptAppFontHead.Text = "Heading font"
        Me.btnOptAppFontHead.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppFontHead.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppFontHead.UseVisualStyleBackColor = True
        '
        'btnOptAppColorFont
        '
        Me.btnOptAppColorFont.Image = CType(resources.GetObject("btnOptAppColorFont.Image"), System.Drawing.Image)
        Me.btnOptAppColorFont.Location = New System.Drawing.Point(15, 147)
        Me.btnOptAppColorFont.Name = "btnOptAppColorFont"
        Me.btnOptAppColorFont.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppColorFont.TabIndex = 5
        Me.btnOptAppColorFont.Text = "Heading font color"
        Me.btnOptAppColorFont.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppColorFont.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppColorFont.UseVisualStyleBackColor = True
        '
        'btnOptAppColorHead
        '
        Me.btnOptAppColorHead.Image = My.Resources.Resources.paint_16
        Me.btnOptAppColorHead.Location = New System.Drawing.Point(15, 116)
        Me.btnOptAppColorHead.Name = "btnOptAppColorHead"
        Me.btnOptAppColorHead.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppColorHead.TabIndex = 4
        Me.btnOptAppColorHead.Text = "Heading background color"
        Me.btnOptAppColorHead.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppColorHead.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppColorHead.UseVisualStyleBackColor = True
        '
        'btnOptAppColorBack
        '
        Me.btnOptAppColorBack.Image = My.Resources.Resources.paint_16
        Me.btnOptAppColorBack.Location = New System.Drawing.Point(15, 85)
        Me.btnOptAppColorBack.Name = "btnOptAppColorBack"
        Me.btnOptAppColorBack.Size = New System.Drawing.Size(210, 25)
        Me.btnOptAppColorBack.TabIndex = 3
        Me.btnOptAppColorBack.Text = "Grid background and grid color"
        Me.btnOptAppColorBack.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOptAppColorBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOptAppColorBack.UseVisualStyleBackColor = True
        '
        'lblOptAppHead
        '
        Me.lblOptAppHead.AutoSize = True
        Me.lblOptAppHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptAppHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptAppHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptAppHead.Location = New System.Drawing.Point(70, 22)
        Me.lblOptAppHead.Name = "lblOptAppHead"
        Me.lblOptAppHead.Size = New System.Drawing.Size(206, 25)
        Me.lblOptAppHead.TabIndex = 2
        Me.lblOptAppHead.Text = "Customize Appearance"
        '
        'pbOptAppHead
        '
        Me.pbOptAppHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptAppHead.BackgroundImage = My.Resources.Resources.customize_48
        Me.pbOptAppHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptAppHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptAppHead.Name = "pbOptAppHead"
        Me.pbOptAppHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptAppHead.TabIndex = 1
        Me.pbOptAppHead.TabStop = False
        '
        'lblOptAppSub
        '
        Me.lblOptAppSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptAppSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptAppSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptAppSub.Name = "lblOptAppSub"
        Me.lblOptAppSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptAppSub.TabIndex = 0
        '
        'pnlOptionsTips
        '
        Me.pnlOptionsTips.BackColor = System.Drawing.Color.White
        Me.pnlOptionsTips.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsTips.Controls.Add(Me.lblOptTipsContent)
        Me.pnlOptionsTips.Controls.Add(Me.lblOptTipsHead)
        Me.pnlOptionsTips.Controls.Add(Me.pbOptTipsHead)
        Me.pnlOptionsTips.Controls.Add(Me.lblOptTipsSub)
        Me.pnlOptionsTips.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsTips.Name = "pnlOptionsTips"
        Me.pnlOptionsTips.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsTips.TabIndex = 0
        '
        'lblOptTipsContent
        '
        Me.lblOptTipsContent.BackColor = System.Drawing.Color.White
        Me.lblOptTipsContent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptTipsContent.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblOptTipsContent.Location = New System.Drawing.Point(5, 75)
        Me.lblOptTipsContent.Name = "lblOptTipsContent"
        Me.lblOptTipsContent.Size = New System.Drawing.Size(465, 385)
        Me.lblOptTipsContent.TabIndex = 3
        '
        'lblOptTipsHead
        '
        Me.lblOptTipsHead.AutoSize = True
        Me.lblOptTipsHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptTipsHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptTipsHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptTipsHead.Location = New System.Drawing.Point(70, 22)
        Me.lblOptTipsHead.Name = "lblOptTipsHead"
        Me.lblOptTipsHead.Size = New System.Drawing.Size(46, 25)
        Me.lblOptTipsHead.TabIndex = 2
        Me.lblOptTipsHead.Text = "Tips"
        '
        'pbOptTipsHead
        '
        Me.pbOptTipsHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptTipsHead.BackgroundImage = My.Resources.Resources.tips_48
        Me.pbOptTipsHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptTipsHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptTipsHead.Name = "pbOptTipsHead"
        Me.pbOptTipsHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptTipsHead.TabIndex = 1
        Me.pbOptTipsHead.TabStop = False
        '
        'lblOptTipsSub
        '
        Me.lblOptTipsSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptTipsSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptTipsSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptTipsSub.Name = "lblOptTipsSub"
        Me.lblOptTipsSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptTipsSub.TabIndex = 0
        '
        'pnlOptionsCat
        '
        Me.pnlOptionsCat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsCat.Controls.Add(Me.StatusStripCatNr)
        Me.pnlOptionsCat.Controls.Add(Me.btnOptCatCopyFile)
        Me.pnlOptionsCat.Controls.Add(Me.btnOptCatAddNr)
        Me.pnlOptionsCat.Controls.Add(Me.dgvOptCatNr)
        Me.pnlOptionsCat.Controls.Add(Me.cbOptCatSelectDB)
        Me.pnlOptionsCat.Controls.Add(Me.lblOptCatSelectDB)
        Me.pnlOptionsCat.Controls.Add(Me.lblOptCatDescr)
        Me.pnlOptionsCat.Controls.Add(Me.lblOptCatNrHead)
        Me.pnlOptionsCat.Controls.Add(Me.pbOptCatNrHead)
        Me.pnlOptionsCat.Controls.Add(Me.lblOptCatNrSub)
        Me.pnlOptionsCat.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsCat.Name = "pnlOptionsCat"
        Me.pnlOptionsCat.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsCat.TabIndex = 0
        '
        'StatusStripCatNr
        '
        Me.StatusStripCatNr.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripCatNr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusCatNr, Me.tsslWaitCatNr})
        Me.StatusStripCatNr.Location = New System.Drawing.Point(0, 446)
        Me.StatusStripCatNr.Name = "StatusStripCatNr"
        Me.StatusStripCatNr.Size = New System.Drawing.Size(478, 22)
        Me.StatusStripCatNr.SizingGrip = False
        Me.StatusStripCatNr.TabIndex = 10
        '
        'tsslStatusCatNr
        '
        Me.tsslStatusCatNr.Name = "tsslStatusCatNr"
        Me.tsslStatusCatNr.Size = New System.Drawing.Size(0, 17)
        '
        'tsslWaitCatNr
        '
        Me.tsslWaitCatNr.Name = "tsslWaitCatNr"
        Me.tsslWaitCatNr.Size = New System.Drawing.Size(0, 17)
        '
        'btnOptCatCopyFile
        '
        Me.btnOptCatCopyFile.Location = New System.Drawing.Point(120, 415)
        Me.btnOptCatCopyFile.Name = "btnOptCatCopyFile"
        Me.btnOptCatCopyFile.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCatCopyFile.TabIndex = 9
        Me.btnOptCatCopyFile.Text = "Copy to file"
        Me.btnOptCatCopyFile.UseVisualStyleBackColor = True
        '
        'btnOptCatAddNr
        '
        Me.btnOptCatAddNr.Location = New System.Drawing.Point(14, 415)
        Me.btnOptCatAddNr.Name = "btnOptCatAddNr"
        Me.btnOptCatAddNr.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCatAddNr.TabIndex = 8
        Me.btnOptCatAddNr.Text = "Add number..."
        Me.btnOptCatAddNr.UseVisualStyleBackColor = True
        '
        'dgvOptCatNr
        '
        Me.dgvOptCatNr.AllowUserToAddRows = False
        Me.dgvOptCatNr.AllowUserToDeleteRows = False
        Me.dgvOptCatNr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOptCatNr.Location = New System.Drawing.Point(14, 110)
        Me.dgvOptCatNr.Name = "dgvOptCatNr"
        Me.dgvOptCatNr.ReadOnly = True
        Me.dgvOptCatNr.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOptCatNr.Size = New System.Drawing.Size(450, 295)
        Me.dgvOptCatNr.TabIndex = 6
        '
        'cbOptCatSelectDB
        '
        Me.cbOptCatSelectDB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOptCatSelectDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOptCatSelectDB.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbOptCatSelectDB.FormattingEnabled = True
        Me.cbOptCatSelectDB.Items.AddRange(New Object() {"Compact disc", "Video disc", "Vinyl record"})
        Me.cbOptCatSelectDB.Location = New System.Drawing.Point(116, 80)
        Me.cbOptCatSelectDB.Name = "cbOptCatSelectDB"
        Me.cbOptCatSelectDB.Size = New System.Drawing.Size(121, 23)
        Me.cbOptCatSelectDB.TabIndex = 5
        '
        'lblOptCatSelectDB
        '
        Me.lblOptCatSelectDB.AutoSize = True
        Me.lblOptCatSelectDB.Location = New System.Drawing.Point(14, 85)
        Me.lblOptCatSelectDB.Name = "lblOptCatSelectDB"
        Me.lblOptCatSelectDB.Size = New System.Drawing.Size(96, 13)
        Me.lblOptCatSelectDB.TabIndex = 4
        Me.lblOptCatSelectDB.Text = "Select a database:"
        '
        'lblOptCatDescr
        '
        Me.lblOptCatDescr.AutoSize = True
        Me.lblOptCatDescr.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCatDescr.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptCatDescr.Location = New System.Drawing.Point(75, 40)
        Me.lblOptCatDescr.Name = "lblOptCatDescr"
        Me.lblOptCatDescr.Size = New System.Drawing.Size(341, 13)
        Me.lblOptCatDescr.TabIndex = 3
        Me.lblOptCatDescr.Text = "Find all records that have no catalog numbers, and update the records."
        '
        'lblOptCatNrHead
        '
        Me.lblOptCatNrHead.AutoSize = True
        Me.lblOptCatNrHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCatNrHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptCatNrHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptCatNrHead.Location = New System.Drawing.Point(70, 15)
        Me.lblOptCatNrHead.Name = "lblOptCatNrHead"
        Me.lblOptCatNrHead.Size = New System.Drawing.Size(281, 25)
        Me.lblOptCatNrHead.TabIndex = 2
        Me.lblOptCatNrHead.Text = "Missing Catalog/Stock Numbers"
        '
        'pbOptCatNrHead
        '
        Me.pbOptCatNrHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptCatNrHead.BackgroundImage = My.Resources.Resources.missing_catnr_48
        Me.pbOptCatNrHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptCatNrHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptCatNrHead.Name = "pbOptCatNrHead"
        Me.pbOptCatNrHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptCatNrHead.TabIndex = 1
        Me.pbOptCatNrHead.TabStop = False
        '
        'lblOptCatNrSub
        '
        Me.lblOptCatNrSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCatNrSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptCatNrSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptCatNrSub.Name = "lblOptCatNrSub"
        Me.lblOptCatNrSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptCatNrSub.TabIndex = 0
        '
        'pnlOptionsWLE
        '
        Me.pnlOptionsWLE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsWLE.Controls.Add(Me.StatusStripOptWLE)
        Me.pnlOptionsWLE.Controls.Add(Me.btnOptWLEErase)
        Me.pnlOptionsWLE.Controls.Add(Me.btnOptWLERemove)
        Me.pnlOptionsWLE.Controls.Add(Me.dgvOptWLE)
        Me.pnlOptionsWLE.Controls.Add(Me.btnOptWLESearch)
        Me.pnlOptionsWLE.Controls.Add(Me.lblOptWLESearch)
        Me.pnlOptionsWLE.Controls.Add(Me.lblOptWLEDescr)
        Me.pnlOptionsWLE.Controls.Add(Me.lblOptWLEHead)
        Me.pnlOptionsWLE.Controls.Add(Me.pbOptWLEHead)
        Me.pnlOptionsWLE.Controls.Add(Me.lblOptWLESub)
        Me.pnlOptionsWLE.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsWLE.Name = "pnlOptionsWLE"
        Me.pnlOptionsWLE.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsWLE.TabIndex = 0
        '
        'StatusStripOptWLE
        '
        Me.StatusStripOptWLE.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripOptWLE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusWLE, Me.tsslWaitWLE})
        Me.StatusStripOptWLE.Location = New System.Drawing.Point(0, 446)
        Me.StatusStripOptWLE.Name = "StatusStripOptWLE"
        Me.StatusStripOptWLE.Size = New System.Drawing.Size(478, 22)
        Me.StatusStripOptWLE.SizingGrip = False
        Me.StatusStripOptWLE.TabIndex = 11
        '
        'tsslStatusWLE
        '
        Me.tsslStatusWLE.Name = "tsslStatusWLE"
        Me.tsslStatusWLE.Size = New System.Drawing.Size(0, 17)
        '
        'tsslWaitWLE
        '
        Me.tsslWaitWLE.Name = "tsslWaitWLE"
        Me.tsslWaitWLE.Size = New System.Drawing.Size(0, 17)
        '
        'btnOptWLEErase
        '
        Me.btnOptWLEErase.Location = New System.Drawing.Point(160, 415)
        Me.btnOptWLEErase.Name = "btnOptWLEErase"
        Me.btnOptWLEErase.Size = New System.Drawing.Size(140, 23)
        Me.btnOptWLEErase.TabIndex = 9
        Me.btnOptWLEErase.Text = "Erase all wishlists"
        Me.btnOptWLEErase.UseVisualStyleBackColor = True
        '
        'btnOptWLERemove
        '
        Me.btnOptWLERemove.Location = New System.Drawing.Point(14, 415)
        Me.btnOptWLERemove.Name = "btnOptWLERemove"
        Me.btnOptWLERemove.Size = New System.Drawing.Size(140, 23)
        Me.btnOptWLERemove.TabIndex = 8
        Me.btnOptWLERemove.Text = "Remove from wishlists"
        Me.btnOptWLERemove.UseVisualStyleBackColor = True
        '
        'dgvOptWLE
        '
        Me.dgvOptWLE.AllowUserToAddRows = False
        Me.dgvOptWLE.AllowUserToDeleteRows = False
        Me.dgvOptWLE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOptWLE.Location = New System.Drawing.Point(14, 110)
        Me.dgvOptWLE.Name = "dgvOptWLE"
        Me.dgvOptWLE.ReadOnly = True
        Me.dgvOptWLE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOptWLE.Size = New System.Drawing.Size(450, 295)
        Me.dgvOptWLE.TabIndex = 6
        '
        'btnOptWLESearch
        '
        Me.btnOptWLESearch.Location = New System.Drawing.Point(227, 80)
        Me.btnOptWLESearch.Name = "btnOptWLESearch"
        Me.btnOptWLESearch.Size = New System.Drawing.Size(100, 23)
        Me.btnOptWLESearch.TabIndex = 5
        Me.btnOptWLESearch.Text = "Search now..."
        Me.btnOptWLESearch.UseVisualStyleBackColor = True
        '
        'lblOptWLESearch
        '
        Me.lblOptWLESearch.AutoSize = True
        Me.lblOptWLESearch.Location = New System.Drawing.Point(15, 85)
        Me.lblOptWLESearch.Name = "lblOptWLESearch"
        Me.lblOptWLESearch.Size = New System.Drawing.Size(206, 13)
        Me.lblOptWLESearch.TabIndex = 4
        Me.lblOptWLESearch.Text = "Search for wish list items already obtained:"
        '
        'lblOptWLEDescr
        '
        Me.lblOptWLEDescr.AutoSize = True
        Me.lblOptWLEDescr.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptWLEDescr.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptWLEDescr.Location = New System.Drawing.Point(75, 40)
        Me.lblOptWLEDescr.Name = "lblOptWLEDescr"
        Me.lblOptWLEDescr.Size = New System.Drawing.Size(260, 13)
        Me.lblOptWLEDescr.TabIndex = 3
        Me.lblOptWLEDescr.Text = "Remove all wishlist records of media you already own."
        '
        'lblOptWLEHead
        '
        Me.lblOptWLEHead.AutoSize = True
        Me.lblOptWLEHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptWLEHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptWLEHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptWLEHead.Location = New System.Drawing.Point(70, 15)
        Me.lblOptWLEHead.Name = "lblOptWLEHead"
        Me.lblOptWLEHead.Size = New System.Drawing.Size(169, 25)
        Me.lblOptWLEHead.TabIndex = 2
        Me.lblOptWLEHead.Text = "Wishlist Eliminator"
        '
        'pbOptWLEHead
        '
        Me.pbOptWLEHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptWLEHead.BackgroundImage = My.Resources.Resources.Wishlist_eliminate_48
        Me.pbOptWLEHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptWLEHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptWLEHead.Name = "pbOptWLEHead"
        Me.pbOptWLEHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptWLEHead.TabIndex = 1
        Me.pbOptWLEHead.TabStop = False
        '
        'lblOptWLESub
        '
        Me.lblOptWLESub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptWLESub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptWLESub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptWLESub.Name = "lblOptWLESub"
        Me.lblOptWLESub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptWLESub.TabIndex = 0
        '
        'pnlOptionsCass
        '
        Me.pnlOptionsCass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsCass.Controls.Add(Me.lblOptCassSearch)
        Me.pnlOptionsCass.Controls.Add(Me.StatusStripCass)
        Me.pnlOptionsCass.Controls.Add(Me.btnOptCassVideo)
        Me.pnlOptionsCass.Controls.Add(Me.btnOptCassCopyFile)
        Me.pnlOptionsCass.Controls.Add(Me.btnOptCassUpdate)
        Me.pnlOptionsCass.Controls.Add(Me.lblOptCassUpdate)
        Me.pnlOptionsCass.Controls.Add(Me.dgvOptCass)
        Me.pnlOptionsCass.Controls.Add(Me.btnOptCassAudio)
        Me.pnlOptionsCass.Controls.Add(Me.checkOptCassObtained)
        Me.pnlOptionsCass.Controls.Add(Me.lblOptCassDescr)
        Me.pnlOptionsCass.Controls.Add(Me.lblOptCassHead)
        Me.pnlOptionsCass.Controls.Add(Me.pbOptCassHead)
        Me.pnlOptionsCass.Controls.Add(Me.lblOptCassSub)
        Me.pnlOptionsCass.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsCass.Name = "pnlOptionsCass"
        Me.pnlOptionsCass.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsCass.TabIndex = 0
        '
        'lblOptCassSearch
        '
        Me.lblOptCassSearch.AutoSize = True
        Me.lblOptCassSearch.Location = New System.Drawing.Point(15, 85)
        Me.lblOptCassSearch.Name = "lblOptCassSearch"
        Me.lblOptCassSearch.Size = New System.Drawing.Size(225, 13)
        Me.lblOptCassSearch.TabIndex = 13
        Me.lblOptCassSearch.Text = "Search cassette items with no disc equivalent:"
        '
        'StatusStripCass
        '
        Me.StatusStripCass.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripCass.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusCass, Me.tsslWaitCass})
        Me.StatusStripCass.Location = New System.Drawing.Point(0, 446)
        Me.StatusStripCass.Name = "StatusStripCass"
        Me.StatusStripCass.Size = New System.Drawing.Size(478, 22)
        Me.StatusStripCass.SizingGrip = False
        Me.StatusStripCass.TabIndex = 12
        '
        'tsslStatusCass
        '
        Me.tsslStatusCass.Name = "tsslStatusCass"
        Me.tsslStatusCass.Size = New System.Drawing.Size(0, 17)
        '
        'tsslWaitCass
        '
        Me.tsslWaitCass.Name = "tsslWaitCass"
        Me.tsslWaitCass.Size = New System.Drawing.Size(0, 17)
        '
        'btnOptCassVideo
        '
        Me.btnOptCassVideo.Location = New System.Drawing.Point(352, 80)
        Me.btnOptCassVideo.Name = "btnOptCassVideo"
        Me.btnOptCassVideo.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCassVideo.TabIndex = 5
        Me.btnOptCassVideo.Text = "Video"
        Me.btnOptCassVideo.UseVisualStyleBackColor = True
        '
        'btnOptCassCopyFile
        '
        Me.btnOptCassCopyFile.Location = New System.Drawing.Point(120, 415)
        Me.btnOptCassCopyFile.Name = "btnOptCassCopyFile"
        Me.btnOptCassCopyFile.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCassCopyFile.TabIndex = 11
        Me.btnOptCassCopyFile.Text = "Copy to file"
        Me.btnOptCassCopyFile.UseVisualStyleBackColor = True
        '
        'btnOptCassUpdate
        '
        Me.btnOptCassUpdate.Location = New System.Drawing.Point(14, 415)
        Me.btnOptCassUpdate.Name = "btnOptCassUpdate"
        Me.btnOptCassUpdate.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCassUpdate.TabIndex = 10
        Me.btnOptCassUpdate.Text = "On disc"
        Me.btnOptCassUpdate.UseVisualStyleBackColor = True
        '
        'lblOptCassUpdate
        '
        Me.lblOptCassUpdate.Location = New System.Drawing.Point(14, 380)
        Me.lblOptCassUpdate.Name = "lblOptCassUpdate"
        Me.lblOptCassUpdate.Size = New System.Drawing.Size(450, 30)
        Me.lblOptCassUpdate.TabIndex = 8
        Me.lblOptCassUpdate.Text = "If the selected item(s) had been replaced by a disc version, click 'On disc' to u" & _
            "pdate the status. Click 'Not on disc' to reverse the action."
        '
        'dgvOptCass
        '
        Me.dgvOptCass.AllowUserToAddRows = False
        Me.dgvOptCass.AllowUserToDeleteRows = False
        Me.dgvOptCass.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOptCass.Location = New System.Drawing.Point(14, 130)
        Me.dgvOptCass.Name = "dgvOptCass"
        Me.dgvOptCass.ReadOnly = True
        Me.dgvOptCass.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOptCass.Size = New System.Drawing.Size(450, 240)
        Me.dgvOptCass.TabIndex = 7
        '
        'btnOptCassAudio
        '
        Me.btnOptCassAudio.Location = New System.Drawing.Point(246, 80)
        Me.btnOptCassAudio.Name = "btnOptCassAudio"
        Me.btnOptCassAudio.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCassAudio.TabIndex = 5
        Me.btnOptCassAudio.Text = "Audio"
        Me.btnOptCassAudio.UseVisualStyleBackColor = True
        '
        'checkOptCassObtained
        '
        Me.checkOptCassObtained.AutoSize = True
        Me.checkOptCassObtained.Location = New System.Drawing.Point(15, 105)
        Me.checkOptCassObtained.Name = "checkOptCassObtained"
        Me.checkOptCassObtained.Size = New System.Drawing.Size(231, 17)
        Me.checkOptCassObtained.TabIndex = 4
        Me.checkOptCassObtained.Text = "Search cassette items with disc equivalents"
        Me.checkOptCassObtained.UseVisualStyleBackColor = True
        '
        'lblOptCassDescr
        '
        Me.lblOptCassDescr.AutoSize = True
        Me.lblOptCassDescr.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCassDescr.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptCassDescr.Location = New System.Drawing.Point(75, 40)
        Me.lblOptCassDescr.Name = "lblOptCassDescr"
        Me.lblOptCassDescr.Size = New System.Drawing.Size(246, 13)
        Me.lblOptCassDescr.TabIndex = 3
        Me.lblOptCassDescr.Text = "Manage the disc status of your cassette collection."
        '
        'lblOptCassHead
        '
        Me.lblOptCassHead.AutoSize = True
        Me.lblOptCassHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCassHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptCassHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptCassHead.Location = New System.Drawing.Point(70, 15)
        Me.lblOptCassHead.Name = "lblOptCassHead"
        Me.lblOptCassHead.Size = New System.Drawing.Size(180, 25)
        Me.lblOptCassHead.TabIndex = 2
        Me.lblOptCassHead.Text = "Cassette/Disc Status"
        '
        'pbOptCassHead
        '
        Me.pbOptCassHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptCassHead.BackgroundImage = My.Resources.Resources.cass_to_disc_48
        Me.pbOptCassHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptCassHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptCassHead.Name = "pbOptCassHead"
        Me.pbOptCassHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptCassHead.TabIndex = 1
        Me.pbOptCassHead.TabStop = False
        '
        'lblOptCassSub
        '
        Me.lblOptCassSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCassSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptCassSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptCassSub.Name = "lblOptCassSub"
        Me.lblOptCassSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptCassSub.TabIndex = 0
        '
        'pnlOptionsFol
        '
        Me.pnlOptionsFol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsFol.Controls.Add(Me.btnOptFolFileClear)
        Me.pnlOptionsFol.Controls.Add(Me.btnOptFolLyricClear)
        Me.pnlOptionsFol.Controls.Add(Me.btnOptFolNoteClear)
        Me.pnlOptionsFol.Controls.Add(Me.checkOptFolVideo)
        Me.pnlOptionsFol.Controls.Add(Me.checkOptFolMusic)
        Me.pnlOptionsFol.Controls.Add(Me.btnOptFolFile)
        Me.pnlOptionsFol.Controls.Add(Me.btnOptFolLyric)
        Me.pnlOptionsFol.Controls.Add(Me.btnOptFolNote)
        Me.pnlOptionsFol.Controls.Add(Me.txtOptFolFile)
        Me.pnlOptionsFol.Controls.Add(Me.txtOptFolLyric)
        Me.pnlOptionsFol.Controls.Add(Me.txtOptFolNote)
        Me.pnlOptionsFol.Controls.Add(Me.lblOptFolFile)
        Me.pnlOptionsFol.Controls.Add(Me.lblOptFolLyric)
        Me.pnlOptionsFol.Controls.Add(Me.lblOptFolNote)
        Me.pnlOptionsFol.Controls.Add(Me.lblOptFolHead)
        Me.pnlOptionsFol.Controls.Add(Me.pbOptFolHead)
        Me.pnlOptionsFol.Controls.Add(Me.lblOptFolSub)
        Me.pnlOptionsFol.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsFol.Name = "pnlOptionsFol"
        Me.pnlOptionsFol.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsFol.TabIndex = 0
        '
        'btnOptFolFileClear
        '
        Me.btnOptFolFileClear.Image = CType(resources.GetObject("btnOptFolFileClear.Image"), System.Drawing.Image)
        Me.btnOptFolFileClear.Location = New System.Drawing.Point(437, 213)
        Me.btnOptFolFileClear.Name = "btnOptFolFileClear"
        Me.btnOptFolFileClear.Size = New System.Drawing.Size(25, 25)
        Me.btnOptFolFileClear.TabIndex = 22
        Me.btnOptFolFileClear.UseVisualStyleBackColor = True
        '
        'btnOptFolLyricClear
        '
        Me.btnOptFolLyricClear.Image = CType(resources.GetObject("btnOptFolLyricClear.Image"), System.Drawing.Image)
        Me.btnOptFolLyricClear.Location = New System.Drawing.Point(437, 158)
        Me.btnOptFolLyricClear.Name = "btnOptFolLyricClear"
        Me.btnOptFolLyricClear.Size = New System.Drawing.Size(25, 25)
        Me.btnOptFolLyricClear.TabIndex = 21
        Me.btnOptFolLyricClear.UseVisualStyleBackColor = True
        '
        'btnOptFolNoteClear
        '
        Me.btnOptFolNoteClear.Image = CType(resources.GetObject("btnOptFolNoteClear.Image"), System.Drawing.Image)
        Me.btnOptFolNoteClear.Location = New System.Drawing.Point(437, 103)
        Me.btnOptFolNoteClear.Name = "btnOptFolNoteClear"
        Me.btnOptFolNoteClear.Size = New System.Drawing.Size(25, 25)
        Me.btnOptFolNoteClear.TabIndex = 20
        Me.btnOptFolNoteClear.UseVisualStyleBackColor = True
        '
        'checkOptFolVideo
        '
        Me.checkOptFolVideo.AutoSize = True
        Me.checkOptFolVideo.Location = New System.Drawing.Point(15, 275)
        Me.checkOptFolVideo.Name = "checkOptFolVideo"
        Me.checkOptFolVideo.Size = New System.Drawing.Size(201, 17)
        Me.checkOptFolVideo.TabIndex = 19
        Me.checkOptFolVideo.Text = "Search for music in 'My Videos' folder"
        Me.checkOptFolVideo.UseVisualStyleBackColor = True
        '
        'checkOptFolMusic
        '
        Me.checkOptFolMusic.AutoSize = True
        Me.checkOptFolMusic.Location = New System.Drawing.Point(15, 250)
        Me.checkOptFolMusic.Name = "checkOptFolMusic"
        Me.checkOptFolMusic.Size = New System.Drawing.Size(197, 17)
        Me.checkOptFolMusic.TabIndex = 18
        Me.checkOptFolMusic.Text = "Search for music in 'My Music' folder"
        Me.checkOptFolMusic.UseVisualStyleBackColor = True
        '
        'btnOptFolFile
        '
        Me.btnOptFolFile.Image = CType(resources.GetObject("btnOptFolFile.Image"), System.Drawing.Image)
        Me.btnOptFolFile.Location = New System.Drawing.Point(406, 213)
        Me.btnOptFolFile.Name = "btnOptFolFile"
        Me.btnOptFolFile.Size = New System.Drawing.Size(25, 25)
        Me.btnOptFolFile.TabIndex = 15
        Me.btnOptFolFile.UseVisualStyleBackColor = True
        '
        'btnOptFolLyric
        '
        Me.btnOptFolLyric.Image = CType(resources.GetObject("btnOptFolLyric.Image"), System.Drawing.Image)
        Me.btnOptFolLyric.Location = New System.Drawing.Point(406, 158)
        Me.btnOptFolLyric.Name = "btnOptFolLyric"
        Me.btnOptFolLyric.Size = New System.Drawing.Size(25, 25)
        Me.btnOptFolLyric.TabIndex = 14
        Me.btnOptFolLyric.UseVisualStyleBackColor = True
        '
        'btnOptFolNote
        '
        Me.btnOptFolNote.Image = CType(resources.GetObject("btnOptFolNote.Image"), System.Drawing.Image)
        Me.btnOptFolNote.Location = New System.Drawing.Point(406, 103)
        Me.btnOptFolNote.Name = "btnOptFolNote"
        Me.btnOptFolNote.Size = New System.Drawing.Size(25, 25)
        Me.btnOptFolNote.TabIndex = 13
        Me.btnOptFolNote.UseVisualStyleBackColor = True
        '
        'txtOptFolFile
        '
        Me.txtOptFolFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptFolFile.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtOptFolFile.Location = New System.Drawing.Point(15, 215)
        Me.txtOptFolFile.Name = "txtOptFolFile"
        Me.txtOptFolFile.Size = New System.Drawing.Size(385, 21)
        Me.txtOptFolFile.TabIndex = 10
        '
        'txtOptFolLyric
        '
        Me.txtOptFolLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptFolLyric.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtOptFolLyric.Location = New System.Drawing.Point(15, 160)
        Me.txtOptFolLyric.Name = "txtOptFolLyric"
        Me.txtOptFolLyric.Size = New System.Drawing.Size(385, 21)
        Me.txtOptFolLyric.TabIndex = 9
        '
        'txtOptFolNote
        '
        Me.txtOptFolNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptFolNote.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtOptFolNote.Location = New System.Drawing.Point(15, 105)
        Me.txtOptFolNote.Name = "txtOptFolNote"
        Me.txtOptFolNote.Size = New System.Drawing.Size(385, 21)
        Me.txtOptFolNote.TabIndex = 8
        '
        'lblOptFolFile
        '
        Me.lblOptFolFile.AutoSize = True
        Me.lblOptFolFile.Location = New System.Drawing.Point(15, 195)
        Me.lblOptFolFile.Name = "lblOptFolFile"
        Me.lblOptFolFile.Size = New System.Drawing.Size(136, 13)
        Me.lblOptFolFile.TabIndex = 5
        Me.lblOptFolFile.Text = "Save text files to this folder:"
        '
        'lblOptFolLyric
        '
        Me.lblOptFolLyric.AutoSize = True
        Me.lblOptFolLyric.Location = New System.Drawing.Point(15, 140)
        Me.lblOptFolLyric.Name = "lblOptFolLyric"
        Me.lblOptFolLyric.Size = New System.Drawing.Size(121, 13)
        Me.lblOptFolLyric.TabIndex = 4
        Me.lblOptFolLyric.Text = "Save lyrics to this folder:"
        '
        'lblOptFolNote
        '
        Me.lblOptFolNote.AutoSize = True
        Me.lblOptFolNote.Location = New System.Drawing.Point(15, 85)
        Me.lblOptFolNote.Name = "lblOptFolNote"
        Me.lblOptFolNote.Size = New System.Drawing.Size(124, 13)
        Me.lblOptFolNote.TabIndex = 3
        Me.lblOptFolNote.Text = "Save notes to this folder:"
        '
        'lblOptFolHead
        '
        Me.lblOptFolHead.AutoSize = True
        Me.lblOptFolHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptFolHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptFolHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptFolHead.Location = New System.Drawing.Point(70, 22)
        Me.lblOptFolHead.Name = "lblOptFolHead"
        Me.lblOptFolHead.Size = New System.Drawing.Size(139, 25)
        Me.lblOptFolHead.TabIndex = 2
        Me.lblOptFolHead.Text = "Default Folders"
        '
        'pbOptFolHead
        '
        Me.pbOptFolHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptFolHead.BackgroundImage = My.Resources.Resources.folder_default_48
        Me.pbOptFolHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptFolHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptFolHead.Name = "pbOptFolHead"
        Me.pbOptFolHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptFolHead.TabIndex = 0
        Me.pbOptFolHead.TabStop = False
        '
        'lblOptFolSub
        '
        Me.lblOptFolSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptFolSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptFolSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptFolSub.Name = "lblOptFolSub"
        Me.lblOptFolSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptFolSub.TabIndex = 1
        '
        'btnOptionsOK
        '
        Me.btnOptionsOK.Location = New System.Drawing.Point(445, 487)
        Me.btnOptionsOK.Name = "btnOptionsOK"
        Me.btnOptionsOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOptionsOK.TabIndex = 4
        Me.btnOptionsOK.Text = "OK"
        Me.btnOptionsOK.UseVisualStyleBackColor = True
        '
        'btnOptionsCancel
        '
        Me.btnOptionsCancel.Location = New System.Drawing.Point(526, 487)
        Me.btnOptionsCancel.Name = "btnOptionsCancel"
        Me.btnOptionsCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnOptionsCancel.TabIndex = 5
        Me.btnOptionsCancel.Text = "Cancel"
        Me.btnOptionsCancel.UseVisualStyleBackColor = True
        '
        'btnOptionsApply
        '
        Me.btnOptionsApply.Location = New System.Drawing.Point(607, 487)
        Me.btnOptionsApply.Name = "btnOptionsApply"
        Me.btnOptionsApply.Size = New System.Drawing.Size(75, 23)
        Me.btnOptionsApply.TabIndex = 6
        Me.btnOptionsApply.Text = "Apply"
        Me.btnOptionsApply.UseVisualStyleBackColor = True
        '
        'pnlOptionsBackup
        '
        Me.pnlOptionsBackup.BackColor = System.Drawing.Color.Silver
        Me.pnlOptionsBackup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsBackup.Controls.Add(Me.btnOptBackupManual)
        Me.pnlOptionsBackup.Controls.Add(Me.cbOptBackupDB)
        Me.pnlOptionsBackup.Controls.Add(Me.lblOptBackupManual)
        Me.pnlOptionsBackup.Controls.Add(Me.checkOptBackupTimeStamp)
        Me.pnlOptionsBackup.Controls.Add(Me.gbOptBackupAuto)
        Me.pnlOptionsBackup.Controls.Add(Me.gbOptBackupRestore)
        Me.pnlOptionsBackup.Controls.Add(Me.lblOptBackupUseFolder)
        Me.pnlOptionsBackup.Controls.Add(Me.btnOptBackupUseFolderClear)
        Me.pnlOptionsBackup.Controls.Add(Me.lblOptBackupHead)
        Me.pnlOptionsBackup.Controls.Add(Me.pbOptBackupHead)
        Me.pnlOptionsBackup.Controls.Add(Me.lblOptBackupSub)
        Me.pnlOptionsBackup.Controls.Add(Me.btnOptBackupUseFolder)
        Me.pnlOptionsBackup.Controls.Add(Me.txtOptBackupUseFolder)
        Me.pnlOptionsBackup.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsBackup.Name = "pnlOptionsBackup"
        Me.pnlOptionsBackup.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsBackup.TabIndex = 0
        '
        'btnOptBackupManual
        '
        Me.btnOptBackupManual.Location = New System.Drawing.Point(387, 280)
        Me.btnOptBackupManual.Name = "btnOptBackupManual"
        Me.btnOptBackupManual.Size = New System.Drawing.Size(75, 23)
        Me.btnOptBackupManual.TabIndex = 20
        Me.btnOptBackupManual.Text = "Backup..."
        Me.btnOptBackupManual.UseVisualStyleBackColor = True
        '
        'cbOptBackupDB
        '
        Me.cbOptBackupDB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOptBackupDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOptBackupDB.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbOptBackupDB.FormattingEnabled = True
        Me.cbOptBackupDB.Items.AddRange(New Object() {"All databases", "Main database only", "Custom database only"})
        Me.cbOptBackupDB.Location = New System.Drawing.Point(215, 280)
        Me.cbOptBackupDB.Name = "cbOptBackupDB"
        Me.cbOptBackupDB.Size = New System.Drawing.Size(160, 23)
        Me.cbOptBackupDB.TabIndex = 19
        '
        'lblOptBackupManual
        '
        Me.lblOptBackupManual.AutoSize = True
        Me.lblOptBackupManual.Location = New System.Drawing.Point(15, 285)
        Me.lblOptBackupManual.Name = "lblOptBackupManual"
        Me.lblOptBackupManual.Size = New System.Drawing.Size(193, 13)
        Me.lblOptBackupManual.TabIndex = 18
        Me.lblOptBackupManual.Text = "Create a backup now for this database:"
        '
        'checkOptBackupTimeStamp
        '
        Me.checkOptBackupTimeStamp.AutoSize = True
        Me.checkOptBackupTimeStamp.Location = New System.Drawing.Point(15, 260)
        Me.checkOptBackupTimeStamp.Name = "checkOptBackupTimeStamp"
        Me.checkOptBackupTimeStamp.Size = New System.Drawing.Size(432, 17)
        Me.checkOptBackupTimeStamp.TabIndex = 17
        Me.checkOptBackupTimeStamp.Text = "Add the date/time to database names during backup (click Apply to activate change" & _
            "s)"
        Me.checkOptBackupTimeStamp.UseVisualStyleBackColor = True
        '
        'gbOptBackupAuto
        '
        Me.gbOptBackupAuto.Controls.Add(Me.checkOptBackupAuto)
        Me.gbOptBackupAuto.Controls.Add(Me.lblOptBackupAutoDescr)
        Me.gbOptBackupAuto.Controls.Add(Me.cbOptBackupInterval)
        Me.gbOptBackupAuto.Controls.Add(Me.lblOptBackupInterval)
        Me.gbOptBackupAuto.Location = New System.Drawing.Point(10, 80)
        Me.gbOptBackupAuto.Name = "gbOptBackupAuto"
        Me.gbOptBackupAuto.Size = New System.Drawing.Size(455, 115)
        Me.gbOptBackupAuto.TabIndex = 16
        Me.gbOptBackupAuto.TabStop = False
        Me.gbOptBackupAuto.Text = "Auto Backup"
        '
        'checkOptBackupAuto
        '
        Me.checkOptBackupAuto.AutoSize = True
        Me.checkOptBackupAuto.Location = New System.Drawing.Point(10, 55)
        Me.checkOptBackupAuto.Name = "checkOptBackupAuto"
        Me.checkOptBackupAuto.Size = New System.Drawing.Size(108, 17)
        Me.checkOptBackupAuto.TabIndex = 2
        Me.checkOptBackupAuto.Text = "Use auto backup"
        Me.checkOptBackupAuto.UseVisualStyleBackColor = True
        '
        'lblOptBackupAutoDescr
        '
        Me.lblOptBackupAutoDescr.Location = New System.Drawing.Point(10, 20)
        Me.lblOptBackupAutoDescr.Name = "lblOptBackupAutoDescr"
        Me.lblOptBackupAutoDescr.Size = New System.Drawing.Size(430, 30)
        Me.lblOptBackupAutoDescr.TabIndex = 3
        Me.lblOptBackupAutoDescr.Text = "Auto Backup will backup all databases to a pre-defined location every time the pr" & _
            "ogram closes."
        '
        'cbOptBackupInterval
        '
        Me.cbOptBackupInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOptBackupInterval.Enabled = False
        Me.cbOptBackupInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOptBackupInterval.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbOptBackupInterval.FormattingEnabled = True
        Me.cbOptBackupInterval.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly", "Everytime the application closes"})
        Me.cbOptBackupInterval.Location = New System.Drawing.Point(100, 80)
        Me.cbOptBackupInterval.Name = "cbOptBackupInterval"
        Me.cbOptBackupInterval.Size = New System.Drawing.Size(250, 23)
        Me.cbOptBackupInterval.TabIndex = 9
        '
        'lblOptBackupInterval
        '
        Me.lblOptBackupInterval.AutoSize = True
        Me.lblOptBackupInterval.Location = New System.Drawing.Point(10, 85)
        Me.lblOptBackupInterval.Name = "lblOptBackupInterval"
        Me.lblOptBackupInterval.Size = New System.Drawing.Size(84, 13)
        Me.lblOptBackupInterval.TabIndex = 11
        Me.lblOptBackupInterval.Text = "Backup interval:"
        '
        'gbOptBackupRestore
        '
        Me.gbOptBackupRestore.Controls.Add(Me.btnOptBackupRestore)
        Me.gbOptBackupRestore.Controls.Add(Me.lblOptBackupWarning)
        Me.gbOptBackupRestore.Controls.Add(Me.lblOptBackupRestore)
        Me.gbOptBackupRestore.Location = New System.Drawing.Point(10, 315)
        Me.gbOptBackupRestore.Name = "gbOptBackupRestore"
        Me.gbOptBackupRestore.Size = New System.Drawing.Size(455, 110)
        Me.gbOptBackupRestore.TabIndex = 15
        Me.gbOptBackupRestore.TabStop = False
        Me.gbOptBackupRestore.Text = "Restore Database"
        '
        'btnOptBackupRestore
        '
        Me.btnOptBackupRestore.Location = New System.Drawing.Point(370, 80)
        Me.btnOptBackupRestore.Name = "btnOptBackupRestore"
        Me.btnOptBackupRestore.Size = New System.Drawing.Size(75, 23)
        Me.btnOptBackupRestore.TabIndex = 15
        Me.btnOptBackupRestore.Text = "Restore"
        Me.btnOptBackupRestore.UseVisualStyleBackColor = True
        '
        'lblOptBackupWarning
        '
        Me.lblOptBackupWarning.Location = New System.Drawing.Point(10, 50)
        Me.lblOptBackupWarning.Name = "lblOptBackupWarning"
        Me.lblOptBackupWarning.Size = New System.Drawing.Size(430, 30)
        Me.lblOptBackupWarning.TabIndex = 16
        Me.lblOptBackupWarning.Text = "If any structural modification was made to a database file, like changing column n" & _
            "ames, it will cause errors and can no longer be used."
        '
        'lblOptBackupRestore
        '
        Me.lblOptBackupRestore.Location = New System.Drawing.Point(10, 20)
        Me.lblOptBackupRestore.Name = "lblOptBackupRestore"
        Me.lblOptBackupRestore.Size = New System.Drawing.Size(430, 30)
        Me.lblOptBackupRestore.TabIndex = 14
        Me.lblOptBackupRestore.Text = "Restore a database from a backup location. Backup Restore will replace the databa" & _
            "se currently in use."
        '
        'lblOptBackupUseFolder
        '
        Me.lblOptBackupUseFolder.AutoSize = True
        Me.lblOptBackupUseFolder.Location = New System.Drawing.Point(15, 205)
        Me.lblOptBackupUseFolder.Name = "lblOptBackupUseFolder"
        Me.lblOptBackupUseFolder.Size = New System.Drawing.Size(264, 13)
        Me.lblOptBackupUseFolder.TabIndex = 13
        Me.lblOptBackupUseFolder.Text = "Backup to this folder: (click Apply to activate changes)"
        '
        'btnOptBackupUseFolderClear
        '
        Me.btnOptBackupUseFolderClear.Image = My.Resources.Resources.cass_rec_delete_16
        Me.btnOptBackupUseFolderClear.Location = New System.Drawing.Point(437, 223)
        Me.btnOptBackupUseFolderClear.Name = "btnOptBackupUseFolderClear"
        Me.btnOptBackupUseFolderClear.Size = New System.Drawing.Size(25, 25)
        Me.btnOptBackupUseFolderClear.TabIndex = 12
        Me.btnOptBackupUseFolderClear.UseVisualStyleBackColor = True
        '
        'lblOptBackupHead
        '
        Me.lblOptBackupHead.AutoSize = True
        Me.lblOptBackupHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptBackupHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptBackupHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptBackupHead.Location = New System.Drawing.Point(70, 22)
        Me.lblOptBackupHead.Name = "lblOptBackupHead"
        Me.lblOptBackupHead.Size = New System.Drawing.Size(261, 25)
        Me.lblOptBackupHead.TabIndex = 1
        Me.lblOptBackupHead.Text = "Database Backup and Restore"
        '
        'pbOptBackupHead
        '
        Me.pbOptBackupHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptBackupHead.BackgroundImage = My.Resources.Resources.db_backup_48
        Me.pbOptBackupHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptBackupHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptBackupHead.Name = "pbOptBackupHead"
        Me.pbOptBackupHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptBackupHead.TabIndex = 0
        Me.pbOptBackupHead.TabStop = False
        '
        'lblOptBackupSub
        '
        Me.lblOptBackupSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptBackupSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptBackupSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptBackupSub.Name = "lblOptBackupSub"
        Me.lblOptBackupSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptBackupSub.TabIndex = 10
        '
        'btnOptBackupUseFolder
        '
        Me.btnOptBackupUseFolder.Image = My.Resources.Resources.open_file_16
        Me.btnOptBackupUseFolder.Location = New System.Drawing.Point(406, 223)
        Me.btnOptBackupUseFolder.Name = "btnOptBackupUseFolder"
        Me.btnOptBackupUseFolder.Size = New System.Drawing.Size(25, 25)
        Me.btnOptBackupUseFolder.TabIndex = 6
        Me.btnOptBackupUseFolder.UseVisualStyleBackColor = True
        '
        'txtOptBackupUseFolder
        '
        Me.txtOptBackupUseFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOptBackupUseFolder.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtOptBackupUseFolder.Location = New System.Drawing.Point(15, 225)
        Me.txtOptBackupUseFolder.Name = "txtOptBackupUseFolder"
        Me.txtOptBackupUseFolder.Size = New System.Drawing.Size(385, 21)
        Me.txtOptBackupUseFolder.TabIndex = 5
        '
        'pnlOptionsCompSong
        '
        Me.pnlOptionsCompSong.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionsCompSong.Controls.Add(Me.StatusStripOptCompSong)
        Me.pnlOptionsCompSong.Controls.Add(Me.btnOptCompSongCopyFile)
        Me.pnlOptionsCompSong.Controls.Add(Me.btnOptCompSongSearch)
        Me.pnlOptionsCompSong.Controls.Add(Me.lblOptCompSongSearch)
        Me.pnlOptionsCompSong.Controls.Add(Me.dgvOptCompSong)
        Me.pnlOptionsCompSong.Controls.Add(Me.lblOptCompSongDescr)
        Me.pnlOptionsCompSong.Controls.Add(Me.lblOptCompSongHead)
        Me.pnlOptionsCompSong.Controls.Add(Me.pbOptCompSongHead)
        Me.pnlOptionsCompSong.Controls.Add(Me.lblOptCompSongSub)
        Me.pnlOptionsCompSong.Location = New System.Drawing.Point(207, 5)
        Me.pnlOptionsCompSong.Name = "pnlOptionsCompSong"
        Me.pnlOptionsCompSong.Size = New System.Drawing.Size(480, 470)
        Me.pnlOptionsCompSong.TabIndex = 7
        '
        'StatusStripOptCompSong
        '
        Me.StatusStripOptCompSong.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripOptCompSong.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusCompSong, Me.tsslWaitCompSong})
        Me.StatusStripOptCompSong.Location = New System.Drawing.Point(0, 446)
        Me.StatusStripOptCompSong.Name = "StatusStripOptCompSong"
        Me.StatusStripOptCompSong.Size = New System.Drawing.Size(478, 22)
        Me.StatusStripOptCompSong.SizingGrip = False
        Me.StatusStripOptCompSong.TabIndex = 8
        '
        'tsslStatusCompSong
        '
        Me.tsslStatusCompSong.Name = "tsslStatusCompSong"
        Me.tsslStatusCompSong.Size = New System.Drawing.Size(0, 17)
        '
        'tsslWaitCompSong
        '
        Me.tsslWaitCompSong.Name = "tsslWaitCompSong"
        Me.tsslWaitCompSong.Size = New System.Drawing.Size(0, 17)
        '
        'btnOptCompSongCopyFile
        '
        Me.btnOptCompSongCopyFile.Location = New System.Drawing.Point(14, 415)
        Me.btnOptCompSongCopyFile.Name = "btnOptCompSongCopyFile"
        Me.btnOptCompSongCopyFile.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCompSongCopyFile.TabIndex = 7
        Me.btnOptCompSongCopyFile.Text = "Copy to file"
        Me.btnOptCompSongCopyFile.UseVisualStyleBackColor = True
        '
        'btnOptCompSongSearch
        '
        Me.btnOptCompSongSearch.Location = New System.Drawing.Point(318, 80)
        Me.btnOptCompSongSearch.Name = "btnOptCompSongSearch"
        Me.btnOptCompSongSearch.Size = New System.Drawing.Size(100, 23)
        Me.btnOptCompSongSearch.TabIndex = 6
        Me.btnOptCompSongSearch.Text = "Search now..."
        Me.btnOptCompSongSearch.UseVisualStyleBackColor = True
        '
        'lblOptCompSongSearch
        '
        Me.lblOptCompSongSearch.AutoSize = True
        Me.lblOptCompSongSearch.Location = New System.Drawing.Point(15, 85)
        Me.lblOptCompSongSearch.Name = "lblOptCompSongSearch"
        Me.lblOptCompSongSearch.Size = New System.Drawing.Size(297, 13)
        Me.lblOptCompSongSearch.TabIndex = 5
        Me.lblOptCompSongSearch.Text = "Find VA compilations not yet added to the VA track database:"
        '
        'dgvOptCompSong
        '
        Me.dgvOptCompSong.AllowUserToAddRows = False
        Me.dgvOptCompSong.AllowUserToDeleteRows = False
        Me.dgvOptCompSong.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOptCompSong.Location = New System.Drawing.Point(14, 110)
        Me.dgvOptCompSong.Name = "dgvOptCompSong"
        Me.dgvOptCompSong.ReadOnly = True
        Me.dgvOptCompSong.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOptCompSong.Size = New System.Drawing.Size(450, 295)
        Me.dgvOptCompSong.TabIndex = 4
        '
        'lblOptCompSongDescr
        '
        Me.lblOptCompSongDescr.AutoSize = True
        Me.lblOptCompSongDescr.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCompSongDescr.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptCompSongDescr.Location = New System.Drawing.Point(75, 40)
        Me.lblOptCompSongDescr.Name = "lblOptCompSongDescr"
        Me.lblOptCompSongDescr.Size = New System.Drawing.Size(356, 13)
        Me.lblOptCompSongDescr.TabIndex = 3
        Me.lblOptCompSongDescr.Text = "Check if VA compilation tracks had been added to the VA track database."
        '
        'lblOptCompSongHead
        '
        Me.lblOptCompSongHead.AutoSize = True
        Me.lblOptCompSongHead.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCompSongHead.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptCompSongHead.ForeColor = System.Drawing.Color.DimGray
        Me.lblOptCompSongHead.Location = New System.Drawing.Point(70, 15)
        Me.lblOptCompSongHead.Name = "lblOptCompSongHead"
        Me.lblOptCompSongHead.Size = New System.Drawing.Size(249, 25)
        Me.lblOptCompSongHead.TabIndex = 2
        Me.lblOptCompSongHead.Text = "Various Artists Compilations"
        '
        'pbOptCompSongHead
        '
        Me.pbOptCompSongHead.BackColor = System.Drawing.Color.Gainsboro
        Me.pbOptCompSongHead.BackgroundImage = My.Resources.Resources.va_compsong_check_48
        Me.pbOptCompSongHead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbOptCompSongHead.Location = New System.Drawing.Point(5, 5)
        Me.pbOptCompSongHead.Name = "pbOptCompSongHead"
        Me.pbOptCompSongHead.Size = New System.Drawing.Size(60, 60)
        Me.pbOptCompSongHead.TabIndex = 1
        Me.pbOptCompSongHead.TabStop = False
        '
        'lblOptCompSongSub
        '
        Me.lblOptCompSongSub.BackColor = System.Drawing.Color.Gainsboro
        Me.lblOptCompSongSub.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOptCompSongSub.Location = New System.Drawing.Point(-1, -1)
        Me.lblOptCompSongSub.Name = "lblOptCompSongSub"
        Me.lblOptCompSongSub.Size = New System.Drawing.Size(480, 70)
        Me.lblOptCompSongSub.TabIndex = 0
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOptionsOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(694, 522)
        Me.Controls.Add(Me.pnlOptionsCompSong)
        Me.Controls.Add(Me.pnlOptionsWLE)
        Me.Controls.Add(Me.pnlOptionsCass)
        Me.Controls.Add(Me.pnlOptionsCat)
        Me.Controls.Add(Me.pnlOptionsApp)
        Me.Controls.Add(Me.pnlOptionsGen)
        Me.Controls.Add(Me.pnlOptionsTips)
        Me.Controls.Add(Me.pnlOptionsFol)
        Me.Controls.Add(Me.pnlOptionsBackup)
        Me.Controls.Add(Me.btnOptionsApply)
        Me.Controls.Add(Me.btnOptionsCancel)
        Me.Controls.Add(Me.btnOptionsOK)
        Me.Controls.Add(Me.splitOptionsMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tools & Preferences"
        Me.pnlOptionsGen.ResumeLayout(False)
        Me.pnlOptionsGen.PerformLayout()
        CType(Me.pbOptGenRatingInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOptGenHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitOptionsMain.Panel1.ResumeLayout(False)
        Me.splitOptionsMain.Panel1.PerformLayout()
        Me.splitOptionsMain.Panel2.ResumeLayout(False)
        CType(Me.splitOptionsMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitOptionsMain.ResumeLayout(False)
        Me.pnlOptionsApp.ResumeLayout(False)
        Me.pnlOptionsApp.PerformLayout()
        Me.pnlOptAppHeadTextAlign.ResumeLayout(False)
        CType(Me.pbOptAppHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsTips.ResumeLayout(False)
        Me.pnlOptionsTips.PerformLayout()
        CType(Me.pbOptTipsHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsCat.ResumeLayout(False)
        Me.pnlOptionsCat.PerformLayout()
        Me.StatusStripCatNr.ResumeLayout(False)
        Me.StatusStripCatNr.PerformLayout()
        CType(Me.dgvOptCatNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOptCatNrHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsWLE.ResumeLayout(False)
        Me.pnlOptionsWLE.PerformLayout()
        Me.StatusStripOptWLE.ResumeLayout(False)
        Me.StatusStripOptWLE.PerformLayout()
        CType(Me.dgvOptWLE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOptWLEHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsCass.ResumeLayout(False)
        Me.pnlOptionsCass.PerformLayout()
        Me.StatusStripCass.ResumeLayout(False)
        Me.StatusStripCass.PerformLayout()
        CType(Me.dgvOptCass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOptCassHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsFol.ResumeLayout(False)
        Me.pnlOptionsFol.PerformLayout()
        CType(Me.pbOptFolHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsBackup.ResumeLayout(False)
        Me.pnlOptionsBackup.PerformLayout()
        Me.gbOptBackupAuto.ResumeLayout(False)
        Me.gbOptBackupAuto.PerformLayout()
        Me.gbOptBackupRestore.ResumeLayout(False)
        CType(Me.pbOptBackupHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptionsCompSong.ResumeLayout(False)
        Me.pnlOptionsCompSong.PerformLayout()
        Me.StatusStripOptCompSong.ResumeLayout(False)
        Me.StatusStripOptCompSong.PerformLayout()
        CType(Me.dgvOptCompSong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOptCompSongHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
