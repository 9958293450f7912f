Partial Class frmBatchEdit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchEdit))
        Me.cbBatchCategory = New System.Windows.Forms.ComboBox()
        Me.lblBatchCategory = New System.Windows.Forms.Label()
        Me.lblBatchSearch = New System.Windows.Forms.Label()
        Me.lblBatchSort = New System.Windows.Forms.Label()
        Me.lblBatchGenre = New System.Windows.Forms.Label()
        Me.cbBatchSort = New System.Windows.Forms.ComboBox()
        Me.lblBatchDistrLabel = New System.Windows.Forms.Label()
        Me.cbBatchYear = New System.Windows.Forms.ComboBox()
        Me.lblBatchYear = New System.Windows.Forms.Label()
        Me.cbBatchDistrLabel = New System.Windows.Forms.ComboBox()
        Me.cbBatchGenre = New System.Windows.Forms.ComboBox()
        Me.ToolTipBatchEdit = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainerBatchEdit = New System.Windows.Forms.SplitContainer()
        Me.lblBatchVidCat = New System.Windows.Forms.Label()
        Me.cbBatchVidCat = New System.Windows.Forms.ComboBox()
        Me.lblBatchTapeCnt = New System.Windows.Forms.Label()
        Me.cbBatchTapeCnt = New System.Windows.Forms.ComboBox()
        Me.cbBatchSearch = New System.Windows.Forms.ComboBox()
        Me.lblBatchEditPhrase = New System.Windows.Forms.Label()
        Me.lblBatchChooseCol = New System.Windows.Forms.Label()
        Me.cbBatchChoosePhrase = New System.Windows.Forms.ComboBox()
        Me.txtBatchEditPhrase = New System.Windows.Forms.TextBox()
        Me.cbBatchChooseCol = New System.Windows.Forms.ComboBox()
        Me.dgvBatchEdit = New System.Windows.Forms.DataGridView()
        Me.StatusStripBatch = New System.Windows.Forms.StatusStrip()
        Me.lblStatusRecordsBatch = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusBatchSelected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusLoadBatch = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusExportBatch = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusSearch = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusEventWait = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripBatch = New System.Windows.Forms.ToolStrip()
        Me.tsbBatchSpace1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbBatchSpace2 = New System.Windows.Forms.ToolStripButton()
        Me.tslBatchMain = New System.Windows.Forms.ToolStripLabel()
        Me.tsbBatchClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbBatchHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbBatchUpdate = New System.Windows.Forms.ToolStripButton()
        Me.tsbBatchExport = New System.Windows.Forms.ToolStripButton()
        Me.tsbBatchSelect = New System.Windows.Forms.ToolStripButton()
        Me.tslBatchDB = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbBatchSearch = New System.Windows.Forms.ToolStripButton()
        Me.MenuStripBatchEdit = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchCloseTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchSearchTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BatchSelectTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchExportTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchWordTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchExcelTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchTextTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchUpdateTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchHelpTSMI = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BatchAboutTSMI = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.SplitContainerBatchEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerBatchEdit.Panel1.SuspendLayout()
        Me.SplitContainerBatchEdit.Panel2.SuspendLayout()
        Me.SplitContainerBatchEdit.SuspendLayout()
        CType(Me.dgvBatchEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStripBatch.SuspendLayout()
        Me.ToolStripBatch.SuspendLayout()
        Me.MenuStripBatchEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbBatchCategory
        '
        Me.cbBatchCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchCategory.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchCategory.FormattingEnabled = True
        Me.cbBatchCategory.Location = New System.Drawing.Point(20, 30)
        Me.cbBatchCategory.Name = "cbBatchCategory"
        Me.cbBatchCategory.Size = New System.Drawing.Size(150, 21)
        Me.cbBatchCategory.TabIndex = 0
        '
        'lblBatchCategory
        '
        Me.lblBatchCategory.AutoSize = True
        Me.lblBatchCategory.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchCategory.Location = New System.Drawing.Point(20, 10)
        Me.lblBatchCategory.Name = "lblBatchCategory"
        Me.lblBatchCategory.Size = New System.Drawing.Size(52, 13)
        Me.lblBatchCategory.TabIndex = 5
        Me.lblBatchCategory.Text = "Category:"
        '
        'lblBatchSearch
        '
        Me.lblBatchSearch.AutoSize = True
        Me.lblBatchSearch.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchSearch.Location = New System.Drawing.Point(20, 60)
        Me.lblBatchSearch.Name = "lblBatchSearch"
        Me.lblBatchSearch.Size = New System.Drawing.Size(79, 13)
        Me.lblBatchSearch.TabIndex = 5
        Me.lblBatchSearch.Text = "Search phrase:"
        '
        'lblBatchSort
        '
        Me.lblBatchSort.AutoSize = True
        Me.lblBatchSort.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchSort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchSort.Location = New System.Drawing.Point(360, 60)
        Me.lblBatchSort.Name = "lblBatchSort"
        Me.lblBatchSort.Size = New System.Drawing.Size(43, 13)
        Me.lblBatchSort.TabIndex = 5
        Me.lblBatchSort.Text = "Sort by:"
        '
        'lblBatchGenre
        '
        Me.lblBatchGenre.AutoSize = True
        Me.lblBatchGenre.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchGenre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchGenre.Location = New System.Drawing.Point(190, 10)
        Me.lblBatchGenre.Name = "lblBatchGenre"
        Me.lblBatchGenre.Size = New System.Drawing.Size(39, 13)
        Me.lblBatchGenre.TabIndex = 5
        Me.lblBatchGenre.Text = "Genre:"
        '
        'cbBatchSort
        '
        Me.cbBatchSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchSort.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchSort.FormattingEnabled = True
        Me.cbBatchSort.Location = New System.Drawing.Point(360, 80)
        Me.cbBatchSort.Name = "cbBatchSort"
        Me.cbBatchSort.Size = New System.Drawing.Size(121, 21)
        Me.cbBatchSort.TabIndex = 5
        '
        'lblBatchDistrLabel
        '
        Me.lblBatchDistrLabel.AutoSize = True
        Me.lblBatchDistrLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchDistrLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchDistrLabel.Location = New System.Drawing.Point(190, 60)
        Me.lblBatchDistrLabel.Name = "lblBatchDistrLabel"
        Me.lblBatchDistrLabel.Size = New System.Drawing.Size(109, 13)
        Me.lblBatchDistrLabel.TabIndex = 5
        Me.lblBatchDistrLabel.Text = "Distributor/Label/Era:"
        '
        'cbBatchYear
        '
        Me.cbBatchYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbBatchYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchYear.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchYear.FormattingEnabled = True
        Me.cbBatchYear.Location = New System.Drawing.Point(360, 30)
        Me.cbBatchYear.Name = "cbBatchYear"
        Me.cbBatchYear.Size = New System.Drawing.Size(121, 21)
        Me.cbBatchYear.TabIndex = 4
        '
        'lblBatchYear
        '
        Me.lblBatchYear.AutoSize = True
        Me.lblBatchYear.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchYear.Location = New System.Drawing.Point(360, 10)
        Me.lblBatchYear.Name = "lblBatchYear"
        Me.lblBatchYear.Size = New System.Drawing.Size(72, 13)
        Me.lblBatchYear.TabIndex = 5
        Me.lblBatchYear.Text = "Release year:"
        '
        'cbBatchDistrLabel
        '
        Me.cbBatchDistrLabel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbBatchDistrLabel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchDistrLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchDistrLabel.DropDownWidth = 200
        Me.cbBatchDistrLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchDistrLabel.FormattingEnabled = True
        Me.cbBatchDistrLabel.Location = New System.Drawing.Point(190, 80)
        Me.cbBatchDistrLabel.Name = "cbBatchDistrLabel"
        Me.cbBatchDistrLabel.Size = New System.Drawing.Size(150, 21)
        Me.cbBatchDistrLabel.TabIndex = 3
        '
        'cbBatchGenre
        '
        Me.cbBatchGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbBatchGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchGenre.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchGenre.FormattingEnabled = True
        Me.cbBatchGenre.Location = New System.Drawing.Point(190, 30)
        Me.cbBatchGenre.Name = "cbBatchGenre"
        Me.cbBatchGenre.Size = New System.Drawing.Size(150, 21)
        Me.cbBatchGenre.TabIndex = 2
        '
        'SplitContainerBatchEdit
        '
        Me.SplitContainerBatchEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerBatchEdit.BackColor = System.Drawing.Color.Silver
        Me.SplitContainerBatchEdit.Location = New System.Drawing.Point(-3, 89)
        Me.SplitContainerBatchEdit.Name = "SplitContainerBatchEdit"
        '
        'SplitContainerBatchEdit.Panel1
        '
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchVidCat)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchVidCat)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchTapeCnt)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchTapeCnt)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchSearch)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchSort)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchSearch)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchYear)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchDistrLabel)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchGenre)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.lblBatchCategory)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchCategory)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchGenre)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchDistrLabel)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchSort)
        Me.SplitContainerBatchEdit.Panel1.Controls.Add(Me.cbBatchYear)
        '
        'SplitContainerBatchEdit.Panel2
        '
        Me.SplitContainerBatchEdit.Panel2.Controls.Add(Me.lblBatchEditPhrase)
        Me.SplitContainerBatchEdit.Panel2.Controls.Add(Me.lblBatchChooseCol)
        Me.SplitContainerBatchEdit.Panel2.Controls.Add(Me.cbBatchChoosePhrase)
        Me.SplitContainerBatchEdit.Panel2.Controls.Add(Me.txtBatchEditPhrase)
        Me.SplitContainerBatchEdit.Panel2.Controls.Add(Me.cbBatchChooseCol)
        Me.SplitContainerBatchEdit.Size = New System.Drawing.Size(980, 117)
        Me.SplitContainerBatchEdit.SplitterDistance = 610
        Me.SplitContainerBatchEdit.TabIndex = 2
        Me.SplitContainerBatchEdit.TabStop = False
        '
        'lblBatchVidCat
        '
        Me.lblBatchVidCat.AutoSize = True
        Me.lblBatchVidCat.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchVidCat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchVidCat.Location = New System.Drawing.Point(500, 60)
        Me.lblBatchVidCat.Name = "lblBatchVidCat"
        Me.lblBatchVidCat.Size = New System.Drawing.Size(81, 13)
        Me.lblBatchVidCat.TabIndex = 11
        Me.lblBatchVidCat.Text = "Video category:"
        '
        'cbBatchVidCat
        '
        Me.cbBatchVidCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbBatchVidCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchVidCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchVidCat.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchVidCat.FormattingEnabled = True
        Me.cbBatchVidCat.Location = New System.Drawing.Point(500, 80)
        Me.cbBatchVidCat.Name = "cbBatchVidCat"
        Me.cbBatchVidCat.Size = New System.Drawing.Size(90, 21)
        Me.cbBatchVidCat.TabIndex = 7
        '
        'lblBatchTapeCnt
        '
        Me.lblBatchTapeCnt.AutoSize = True
        Me.lblBatchTapeCnt.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchTapeCnt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchTapeCnt.Location = New System.Drawing.Point(500, 10)
        Me.lblBatchTapeCnt.Name = "lblBatchTapeCnt"
        Me.lblBatchTapeCnt.Size = New System.Drawing.Size(65, 13)
        Me.lblBatchTapeCnt.TabIndex = 9
        Me.lblBatchTapeCnt.Text = "Tape count:"
        '
        'cbBatchTapeCnt
        '
        Me.cbBatchTapeCnt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbBatchTapeCnt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchTapeCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchTapeCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBatchTapeCnt.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchTapeCnt.FormattingEnabled = True
        Me.cbBatchTapeCnt.Location = New System.Drawing.Point(500, 30)
        Me.cbBatchTapeCnt.Name = "cbBatchTapeCnt"
        Me.cbBatchTapeCnt.Size = New System.Drawing.Size(90, 21)
        Me.cbBatchTapeCnt.TabIndex = 6
        '
        'cbBatchSearch
        '
        Me.cbBatchSearch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbBatchSearch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchSearch.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchSearch.FormattingEnabled = True
        Me.cbBatchSearch.Location = New System.Drawing.Point(20, 80)
        Me.cbBatchSearch.Name = "cbBatchSearch"
        Me.cbBatchSearch.Size = New System.Drawing.Size(150, 21)
        Me.cbBatchSearch.TabIndex = 1
        '
        'lblBatchEditPhrase
        '
        Me.lblBatchEditPhrase.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchEditPhrase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchEditPhrase.Location = New System.Drawing.Point(20, 60)
        Me.lblBatchEditPhrase.Name = "lblBatchEditPhrase"
        Me.lblBatchEditPhrase.Size = New System.Drawing.Size(313, 13)
        Me.lblBatchEditPhrase.TabIndex = 7
        Me.lblBatchEditPhrase.Text = "Type or select the text to replace the existing data:"
        '
        'lblBatchChooseCol
        '
        Me.lblBatchChooseCol.BackColor = System.Drawing.Color.Transparent
        Me.lblBatchChooseCol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatchChooseCol.Location = New System.Drawing.Point(20, 10)
        Me.lblBatchChooseCol.Name = "lblBatchChooseCol"
        Me.lblBatchChooseCol.Size = New System.Drawing.Size(313, 13)
        Me.lblBatchChooseCol.TabIndex = 6
        Me.lblBatchChooseCol.Text = "Choose the category which holds the data to be changed:"
        '
        'cbBatchChoosePhrase
        '
        Me.cbBatchChoosePhrase.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbBatchChoosePhrase.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbBatchChoosePhrase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchChoosePhrase.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchChoosePhrase.FormattingEnabled = True
        Me.cbBatchChoosePhrase.Location = New System.Drawing.Point(190, 80)
        Me.cbBatchChoosePhrase.Name = "cbBatchChoosePhrase"
        Me.cbBatchChoosePhrase.Size = New System.Drawing.Size(150, 21)
        Me.cbBatchChoosePhrase.TabIndex = 2
        '
        'txtBatchEditPhrase
        '
        Me.txtBatchEditPhrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchEditPhrase.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtBatchEditPhrase.Location = New System.Drawing.Point(20, 80)
        Me.txtBatchEditPhrase.Name = "txtBatchEditPhrase"
        Me.txtBatchEditPhrase.Size = New System.Drawing.Size(150, 21)
        Me.txtBatchEditPhrase.TabIndex = 1
        '
        'cbBatchChooseCol
        '
        Me.cbBatchChooseCol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBatchChooseCol.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbBatchChooseCol.FormattingEnabled = True
        Me.cbBatchChooseCol.Location = New System.Drawing.Point(20, 30)
        Me.cbBatchChooseCol.Name = "cbBatchChooseCol"
        Me.cbBatchChooseCol.Size = New System.Drawing.Size(121, 21)
        Me.cbBatchChooseCol.TabIndex = 0
        '
        'dgvBatchEdit
        '
        Me.dgvBatchEdit.AllowUserToAddRows = False
        Me.dgvBatchEdit.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.dgvBatchEdit.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBatchEdit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBatchEdit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBatchEdit.Location = New System.Drawing.Point(0, 206)
        Me.dgvBatchEdit.Name = "dgvBatchEdit"
        Me.dgvBatchEdit.ReadOnly = True
        Me.dgvBatchEdit.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBatchEdit.Size = New System.Drawing.Size(974, 424)
        Me.dgvBatchEdit.TabIndex = 5
        '
        'StatusStripBatch
        '
        Me.StatusStripBatch.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripBatch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusRecordsBatch, Me.lblStatusBatchSelected, Me.lblStatusLoadBatch, Me.lblStatusExportBatch, Me.lblStatusSearch, Me.lblStatusEventWait})
        Me.StatusStripBatch.Location = New System.Drawing.Point(0, 630)
        Me.StatusStripBatch.Name = "StatusStripBatch"
        Me.StatusStripBatch.Size = New System.Drawing.Size(974, 22)
        Me.StatusStripBatch.SizingGrip = False
        Me.StatusStripBatch.TabIndex = 6
        Me.StatusStripBatch.Text = "StatusStrip1"
        '
        'lblStatusRecordsBatch
        '
        Me.lblStatusRecordsBatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatusRecordsBatch.Name = "lblStatusRecordsBatch"
        Me.lblStatusRecordsBatch.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusBatchSelected
        '
        Me.lblStatusBatchSelected.Name = "lblStatusBatchSelected"
        Me.lblStatusBatchSelected.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusLoadBatch
        '
        Me.lblStatusLoadBatch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusLoadBatch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusLoadBatch.Name = "lblStatusLoadBatch"
        Me.lblStatusLoadBatch.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusLoadBatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusExportBatch
        '
        Me.lblStatusExportBatch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusExportBatch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusExportBatch.Name = "lblStatusExportBatch"
        Me.lblStatusExportBatch.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusExportBatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusSearch
        '
        Me.lblStatusSearch.Name = "lblStatusSearch"
        Me.lblStatusSearch.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusEventWait
        '
        Me.lblStatusEventWait.Name = "lblStatusEventWait"
        Me.lblStatusEventWait.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripBatch
        '
        Me.ToolStripBatch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripBatch.AutoSize = False
        Me.ToolStripBatch.BackColor = System.Drawing.Color.Gray
        Me.ToolStripBatch.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripBatch.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripBatch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbBatchSpace1, Me.tsbBatchSpace2, Me.tslBatchMain, Me.tsbBatchClose, Me.ToolStripSeparator3, Me.tsbBatchHelp, Me.ToolStripSeparator2, Me.tsbBatchUpdate, Me.tsbBatchExport, Me.tsbBatchSelect, Me.tslBatchDB, Me.ToolStripSeparator1, Me.tsbBatchSearch})
        Me.ToolStripBatch.Location = New System.Drawing.Point(-3, 24)
        Me.ToolStripBatch.Name = "ToolStripBatch"
        Me.ToolStripBatch.Size = New System.Drawing.Size(980, 65)
        Me.ToolStripBatch.TabIndex = 7
        Me.ToolStripBatch.Text = "ToolStrip1"
        '
        'tsbBatchSpace1
        '
        Me.tsbBatchSpace1.AutoSize = False
        Me.tsbBatchSpace1.AutoToolTip = False
        Me.tsbBatchSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBatchSpace1.Enabled = False
        Me.tsbBatchSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchSpace1.Name = "tsbBatchSpace1"
        Me.tsbBatchSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbBatchSpace1.Text = "ToolStripButton1"
        '
        'tsbBatchSpace2
        '
        Me.tsbBatchSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchSpace2.AutoSize = False
        Me.tsbBatchSpace2.AutoToolTip = False
        Me.tsbBatchSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBatchSpace2.Enabled = False
        Me.tsbBatchSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchSpace2.Name = "tsbBatchSpace2"
        Me.tsbBatchSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbBatchSpace2.Text = "ToolStripButton1"
        '
        'tslBatchMain
        '
        Me.tslBatchMain.AutoSize = False
        Me.tslBatchMain.BackColor = System.Drawing.Color.Transparent
        Me.tslBatchMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tslBatchMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslBatchMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslBatchMain.Image = My.Resources.Resources.batch_edit_48
        Me.tslBatchMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslBatchMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslBatchMain.Name = "tslBatchMain"
        Me.tslBatchMain.Size = New System.Drawing.Size(190, 60)
        Me.tslBatchMain.Text = "Batch Editor"
        Me.tslBatchMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbBatchClose
        '
        Me.tsbBatchClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchClose.AutoSize = False
        Me.tsbBatchClose.AutoToolTip = False
        Me.tsbBatchClose.BackColor = System.Drawing.Color.Gray
        Me.tsbBatchClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbBatchClose.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbBatchClose.Image = My.Resources.Resources.Close_Box_Red_24
        Me.tsbBatchClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchClose.Name = "tsbBatchClose"
        Me.tsbBatchClose.Size = New System.Drawing.Size(60, 60)
        Me.tsbBatchClose.Text = "Close"
        Me.tsbBatchClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBatchClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBatchClose.ToolTipText = "Close Batch Editor"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 65)
        '
        'tsbBatchHelp
        '
        Me.tsbBatchHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchHelp.AutoSize = False
        Me.tsbBatchHelp.AutoToolTip = False
        Me.tsbBatchHelp.BackColor = System.Drawing.Color.Gray
        Me.tsbBatchHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbBatchHelp.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbBatchHelp.Image = My.Resources.Resources.Help_24
        Me.tsbBatchHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchHelp.Name = "tsbBatchHelp"
        Me.tsbBatchHelp.Size = New System.Drawing.Size(60, 60)
        Me.tsbBatchHelp.Text = "Help"
        Me.tsbBatchHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBatchHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBatchHelp.ToolTipText = "Open help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 65)
        '
        'tsbBatchUpdate
        '
        Me.tsbBatchUpdate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchUpdate.AutoSize = False
        Me.tsbBatchUpdate.AutoToolTip = False
        Me.tsbBatchUpdate.BackColor = System.Drawing.Color.Gray
        Me.tsbBatchUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbBatchUpdate.Enabled = False
        Me.tsbBatchUpdate.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbBatchUpdate.Image = My.Resources.Resources.update_24
        Me.tsbBatchUpdate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchUpdate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchUpdate.Name = "tsbBatchUpdate"
        Me.tsbBatchUpdate.Size = New System.Drawing.Size(60, 60)
        Me.tsbBatchUpdate.Text = "Update"
        Me.tsbBatchUpdate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBatchUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBatchUpdate.ToolTipText = "Update selected records with new data"
        '
        'tsbBatchExport
        '
        Me.tsbBatchExport.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchExport.AutoSize = False
        Me.tsbBatchExport.AutoToolTip = False
        Me.tsbBatchExport.BackColor = System.Drawing.Color.Gray
        Me.tsbBatchExport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbBatchExport.Enabled = False
        Me.tsbBatchExport.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbBatchExport.Image = My.Resources.Resources.export_24
        Me.tsbBatchExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchExport.Name = "tsbBatchExport"
        Me.tsbBatchExport.Size = New System.Drawing.Size(60, 60)
        Me.tsbBatchExport.Text = "Export"
        Me.tsbBatchExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBatchExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBatchExport.ToolTipText = "Export selected records to a file format"
        '
        'tsbBatchSelect
        '
        Me.tsbBatchSelect.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchSelect.AutoSize = False
        Me.tsbBatchSelect.AutoToolTip = False
        Me.tsbBatchSelect.BackColor = System.Drawing.Color.Gray
        Me.tsbBatchSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbBatchSelect.Enabled = False
        Me.tsbBatchSelect.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbBatchSelect.Image = My.Resources.Resources.Select_all_24
        Me.tsbBatchSelect.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchSelect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchSelect.Name = "tsbBatchSelect"
        Me.tsbBatchSelect.Size = New System.Drawing.Size(60, 60)
        Me.tsbBatchSelect.Text = "Select All"
        Me.tsbBatchSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBatchSelect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBatchSelect.ToolTipText = "Select all records"
        '
        'tslBatchDB
        '
        Me.tslBatchDB.AutoSize = False
        Me.tslBatchDB.Font = New System.Drawing.Font("Segoe UI Light", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslBatchDB.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslBatchDB.Name = "tslBatchDB"
        Me.tslBatchDB.Size = New System.Drawing.Size(300, 60)
        Me.tslBatchDB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 65)
        '
        'tsbBatchSearch
        '
        Me.tsbBatchSearch.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbBatchSearch.AutoSize = False
        Me.tsbBatchSearch.AutoToolTip = False
        Me.tsbBatchSearch.BackColor = System.Drawing.Color.Gray
        Me.tsbBatchSearch.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbBatchSearch.Image = My.Resources.Resources.search_24
        Me.tsbBatchSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbBatchSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBatchSearch.Name = "tsbBatchSearch"
        Me.tsbBatchSearch.Size = New System.Drawing.Size(60, 60)
        Me.tsbBatchSearch.Text = "Search"
        Me.tsbBatchSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbBatchSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbBatchSearch.ToolTipText = "Search the open database for criteria"
        '
        'MenuStripBatchEdit
        '
        Me.MenuStripBatchEdit.BackColor = System.Drawing.Color.LightGray
        Me.MenuStripBatchEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DataToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStripBatchEdit.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripBatchEdit.Name = "MenuStripBatchEdit"
        Me.MenuStripBatchEdit.Size = New System.Drawing.Size(974, 24)
        Me.MenuStripBatchEdit.TabIndex = 8
        Me.MenuStripBatchEdit.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BatchCloseTSMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'BatchCloseTSMI
        '
        Me.BatchCloseTSMI.Image = My.Resources.Resources.Close_Box_Red_16
        Me.BatchCloseTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchCloseTSMI.Name = "BatchCloseTSMI"
        Me.BatchCloseTSMI.Size = New System.Drawing.Size(170, 22)
        Me.BatchCloseTSMI.Text = "&Close Batch Editor"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BatchSearchTSMI, Me.ToolStripSeparator4, Me.BatchSelectTSMI, Me.BatchExportTSMI, Me.BatchUpdateTSMI})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.DataToolStripMenuItem.Text = "&Data"
        '
        'BatchSearchTSMI
        '
        Me.BatchSearchTSMI.Image = My.Resources.Resources.search_16
        Me.BatchSearchTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchSearchTSMI.Name = "BatchSearchTSMI"
        Me.BatchSearchTSMI.Size = New System.Drawing.Size(122, 22)
        Me.BatchSearchTSMI.Text = "&Search..."
        Me.BatchSearchTSMI.ToolTipText = "Search the open database for records"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(119, 6)
        '
        'BatchSelectTSMI
        '
        Me.BatchSelectTSMI.Enabled = False
        Me.BatchSelectTSMI.Image = My.Resources.Resources.Select_all_16
        Me.BatchSelectTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchSelectTSMI.Name = "BatchSelectTSMI"
        Me.BatchSelectTSMI.Size = New System.Drawing.Size(122, 22)
        Me.BatchSelectTSMI.Text = "Select &All"
        Me.BatchSelectTSMI.ToolTipText = "Select all records"
        '
        'BatchExportTSMI
        '
        Me.BatchExportTSMI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BatchWordTSMI, Me.BatchExcelTSMI, Me.BatchTextTSMI})
        Me.BatchExportTSMI.Enabled = False
        Me.BatchExportTSMI.Image = My.Resources.Resources.export_16
        Me.BatchExportTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchExportTSMI.Name = "BatchExportTSMI"
        Me.BatchExportTSMI.Size = New System.Drawing.Size(122, 22)
        Me.BatchExportTSMI.Text = "&Export..."
        Me.BatchExportTSMI.ToolTipText = "Export selected records"
        '
        'BatchWordTSMI
        '
        Me.BatchWordTSMI.Image = My.Resources.Resources.word_16
        Me.BatchWordTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchWordTSMI.Name = "BatchWordTSMI"
        Me.BatchWordTSMI.Size = New System.Drawing.Size(162, 22)
        Me.BatchWordTSMI.Text = "&Word Document"
        '
        'BatchExcelTSMI
        '
        Me.BatchExcelTSMI.Image = My.Resources.Resources.excel_16
        Me.BatchExcelTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchExcelTSMI.Name = "BatchExcelTSMI"
        Me.BatchExcelTSMI.Size = New System.Drawing.Size(162, 22)
        Me.BatchExcelTSMI.Text = "&Excel Workbook"
        '
        'BatchTextTSMI
        '
        Me.BatchTextTSMI.Image = My.Resources.Resources.text_16
        Me.BatchTextTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchTextTSMI.Name = "BatchTextTSMI"
        Me.BatchTextTSMI.Size = New System.Drawing.Size(162, 22)
        Me.BatchTextTSMI.Text = "&Text File"
        '
        'BatchUpdateTSMI
        '
        Me.BatchUpdateTSMI.Enabled = False
        Me.BatchUpdateTSMI.Image = My.Resources.Resources.update_16
        Me.BatchUpdateTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchUpdateTSMI.Name = "BatchUpdateTSMI"
        Me.BatchUpdateTSMI.Size = New System.Drawing.Size(122, 22)
        Me.BatchUpdateTSMI.Text = "&Update"
        Me.BatchUpdateTSMI.ToolTipText = "Update selected records"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BatchHelpTSMI, Me.ToolStripSeparator5, Me.BatchAboutTSMI})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'BatchHelpTSMI
        '
        Me.BatchHelpTSMI.Image = My.Resources.Resources.Help_16
        Me.BatchHelpTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchHelpTSMI.Name = "BatchHelpTSMI"
        Me.BatchHelpTSMI.Size = New System.Drawing.Size(174, 22)
        Me.BatchHelpTSMI.Text = "&View Help"
        Me.BatchHelpTSMI.ToolTipText = "Help"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(171, 6)
        '
        'BatchAboutTSMI
        '
        Me.BatchAboutTSMI.Image = My.Resources.Resources.about_16
        Me.BatchAboutTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BatchAboutTSMI.Name = "BatchAboutTSMI"
        Me.BatchAboutTSMI.Size = New System.Drawing.Size(174, 22)
        Me.BatchAboutTSMI.Text = "&About Batch Editor"
        '
        'frmBatchEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 652)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStripBatch)
        Me.Controls.Add(Me.StatusStripBatch)
        Me.Controls.Add(Me.MenuStripBatchEdit)
        Me.Controls.Add(Me.dgvBatchEdit)
        Me.Controls.Add(Me.SplitContainerBatchEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStripBatchEdit
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBatchEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rendaro MediaManager"
        Me.SplitContainerBatchEdit.Panel1.ResumeLayout(False)
        Me.SplitContainerBatchEdit.Panel1.PerformLayout()
        Me.SplitContainerBatchEdit.Panel2.ResumeLayout(False)
        Me.SplitContainerBatchEdit.Panel2.PerformLayout()
        CType(Me.SplitContainerBatchEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerBatchEdit.ResumeLayout(False)
        CType(Me.dgvBatchEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStripBatch.ResumeLayout(False)
        Me.StatusStripBatch.PerformLayout()
        Me.ToolStripBatch.ResumeLayout(False)
        Me.ToolStripBatch.PerformLayout()
        Me.MenuStripBatchEdit.ResumeLayout(False)
        Me.MenuStripBatchEdit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
