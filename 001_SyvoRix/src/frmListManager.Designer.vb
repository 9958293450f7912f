<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListManager))
        Me.pnlListManager = New System.Windows.Forms.Panel
        Me.radbtnListVidMedia = New System.Windows.Forms.RadioButton
        Me.lblListManTypeDescr = New System.Windows.Forms.Label
        Me.radbtnListException = New System.Windows.Forms.RadioButton
        Me.radbtnListEra = New System.Windows.Forms.RadioButton
        Me.radbtnListWishlist = New System.Windows.Forms.RadioButton
        Me.lbListEditor = New System.Windows.Forms.ListBox
        Me.radbtnListLabel = New System.Windows.Forms.RadioButton
        Me.radbtnListDistributor = New System.Windows.Forms.RadioButton
        Me.radbtnListGenreVideo = New System.Windows.Forms.RadioButton
        Me.radbtnListGenreAudio = New System.Windows.Forms.RadioButton
        Me.ToolStripListManager = New System.Windows.Forms.ToolStrip
        Me.tsbListSpace1 = New System.Windows.Forms.ToolStripButton
        Me.tsbListSpace2 = New System.Windows.Forms.ToolStripButton
        Me.tslListManMain = New System.Windows.Forms.ToolStripLabel
        Me.tsbListClose = New System.Windows.Forms.ToolStripButton
        Me.tsbListCopyFile = New System.Windows.Forms.ToolStripButton
        Me.tssbListEdit = New System.Windows.Forms.ToolStripSplitButton
        Me.tsmiListAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListRename = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiListDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStripListManager = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListCloseTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListAddNewTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ListRenameTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ListDeleteTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ListCopyFileTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListHelpTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ListMusicGenreTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ListRatingTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ListAboutTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStripListMan = New System.Windows.Forms.StatusStrip
        Me.lblStatusListManWLMediaType = New System.Windows.Forms.ToolStripStatusLabel
        Me.FolderBrowserDialogListMan = New System.Windows.Forms.FolderBrowserDialog
        Me.pnlListManager.SuspendLayout()
        Me.ToolStripListManager.SuspendLayout()
        Me.MenuStripListManager.SuspendLayout()
        Me.StatusStripListMan.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlListManager
        '
        Me.pnlListManager.BackColor = System.Drawing.Color.Silver
        Me.pnlListManager.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlListManager.Controls.Add(Me.radbtnListVidMedia)
        Me.pnlListManager.Controls.Add(Me.lblListManTypeDescr)
        Me.pnlListManager.Controls.Add(Me.radbtnListException)
        Me.pnlListManager.Controls.Add(Me.radbtnListEra)
        Me.pnlListManager.Controls.Add(Me.radbtnListWishlist)
        Me.pnlListManager.Controls.Add(Me.lbListEditor)
        Me.pnlListManager.Controls.Add(Me.radbtnListLabel)
        Me.pnlListManager.Controls.Add(Me.radbtnListDistributor)
        Me.pnlListManager.Controls.Add(Me.radbtnListGenreVideo)
        Me.pnlListManager.Controls.Add(Me.radbtnListGenreAudio)
        Me.pnlListManager.Location = New System.Drawing.Point(-3, 88)
        Me.pnlListManager.Name = "pnlListManager"
        Me.pnlListManager.Size = New System.Drawing.Size(480, 402)
        Me.pnlListManager.TabIndex = 18
        '
        'radbtnListVidMedia
        '
        Me.radbtnListVidMedia.AutoSize = True
        Me.radbtnListVidMedia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListVidMedia.Location = New System.Drawing.Point(25, 200)
        Me.radbtnListVidMedia.Name = "radbtnListVidMedia"
        Me.radbtnListVidMedia.Size = New System.Drawing.Size(86, 17)
        Me.radbtnListVidMedia.TabIndex = 32
        Me.radbtnListVidMedia.TabStop = True
        Me.radbtnListVidMedia.Text = "Media Types"
        Me.radbtnListVidMedia.UseVisualStyleBackColor = True
        '
        'lblListManTypeDescr
        '
        Me.lblListManTypeDescr.BackColor = System.Drawing.SystemColors.Window
        Me.lblListManTypeDescr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblListManTypeDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListManTypeDescr.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblListManTypeDescr.Location = New System.Drawing.Point(200, 305)
        Me.lblListManTypeDescr.Name = "lblListManTypeDescr"
        Me.lblListManTypeDescr.Size = New System.Drawing.Size(270, 85)
        Me.lblListManTypeDescr.TabIndex = 29
        '
        'radbtnListException
        '
        Me.radbtnListException.AutoSize = True
        Me.radbtnListException.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListException.Location = New System.Drawing.Point(25, 150)
        Me.radbtnListException.Name = "radbtnListException"
        Me.radbtnListException.Size = New System.Drawing.Size(77, 17)
        Me.radbtnListException.TabIndex = 5
        Me.radbtnListException.TabStop = True
        Me.radbtnListException.Text = "Exceptions"
        Me.radbtnListException.UseVisualStyleBackColor = True
        '
        'radbtnListEra
        '
        Me.radbtnListEra.AutoSize = True
        Me.radbtnListEra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListEra.Location = New System.Drawing.Point(25, 125)
        Me.radbtnListEra.Name = "radbtnListEra"
        Me.radbtnListEra.Size = New System.Drawing.Size(109, 17)
        Me.radbtnListEra.TabIndex = 4
        Me.radbtnListEra.TabStop = True
        Me.radbtnListEra.Text = "Era/Period/Event"
        Me.radbtnListEra.UseVisualStyleBackColor = True
        '
        'radbtnListWishlist
        '
        Me.radbtnListWishlist.AutoSize = True
        Me.radbtnListWishlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListWishlist.Location = New System.Drawing.Point(25, 175)
        Me.radbtnListWishlist.Name = "radbtnListWishlist"
        Me.radbtnListWishlist.Size = New System.Drawing.Size(66, 17)
        Me.radbtnListWishlist.TabIndex = 6
        Me.radbtnListWishlist.TabStop = True
        Me.radbtnListWishlist.Text = "Wishlists"
        Me.radbtnListWishlist.UseVisualStyleBackColor = True
        '
        'lbListEditor
        '
        Me.lbListEditor.BackColor = System.Drawing.SystemColors.Window
        Me.lbListEditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbListEditor.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbListEditor.FormattingEnabled = True
        Me.lbListEditor.ItemHeight = 15
        Me.lbListEditor.Location = New System.Drawing.Point(200, 10)
        Me.lbListEditor.Name = "lbListEditor"
        Me.lbListEditor.Size = New System.Drawing.Size(270, 289)
        Me.lbListEditor.TabIndex = 6
        '
        'radbtnListLabel
        '
        Me.radbtnListLabel.AutoSize = True
        Me.radbtnListLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListLabel.Location = New System.Drawing.Point(25, 100)
        Me.radbtnListLabel.Name = "radbtnListLabel"
        Me.radbtnListLabel.Size = New System.Drawing.Size(138, 17)
        Me.radbtnListLabel.TabIndex = 3
        Me.radbtnListLabel.TabStop = True
        Me.radbtnListLabel.Text = "Labels (Film Distributors)"
        Me.radbtnListLabel.UseVisualStyleBackColor = True
        '
        'radbtnListDistributor
        '
        Me.radbtnListDistributor.AutoSize = True
        Me.radbtnListDistributor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListDistributor.Location = New System.Drawing.Point(25, 75)
        Me.radbtnListDistributor.Name = "radbtnListDistributor"
        Me.radbtnListDistributor.Size = New System.Drawing.Size(77, 17)
        Me.radbtnListDistributor.TabIndex = 2
        Me.radbtnListDistributor.TabStop = True
        Me.radbtnListDistributor.Text = "Distributors"
        Me.radbtnListDistributor.UseVisualStyleBackColor = True
        '
        'radbtnListGenreVideo
        '
        Me.radbtnListGenreVideo.AutoSize = True
        Me.radbtnListGenreVideo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListGenreVideo.Location = New System.Drawing.Point(25, 50)
        Me.radbtnListGenreVideo.Name = "radbtnListGenreVideo"
        Me.radbtnListGenreVideo.Size = New System.Drawing.Size(90, 17)
        Me.radbtnListGenreVideo.TabIndex = 1
        Me.radbtnListGenreVideo.TabStop = True
        Me.radbtnListGenreVideo.Text = "Genre - Video"
        Me.radbtnListGenreVideo.UseVisualStyleBackColor = True
        '
        'radbtnListGenreAudio
        '
        Me.radbtnListGenreAudio.AutoSize = True
        Me.radbtnListGenreAudio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radbtnListGenreAudio.Location = New System.Drawing.Point(25, 25)
        Me.radbtnListGenreAudio.Name = "radbtnListGenreAudio"
        Me.radbtnListGenreAudio.Size = New System.Drawing.Size(90, 17)
        Me.radbtnListGenreAudio.TabIndex = 0
        Me.radbtnListGenreAudio.TabStop = True
        Me.radbtnListGenreAudio.Text = "Genre - Audio"
        Me.radbtnListGenreAudio.UseVisualStyleBackColor = True
        '
        'ToolStripListManager
        '
        Me.ToolStripListManager.AutoSize = False
        Me.ToolStripListManager.BackColor = System.Drawing.Color.Gray
        Me.ToolStripListManager.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripListManager.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripListManager.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbListSpace1, Me.tsbListSpace2, Me.tslListManMain, Me.tsbListClose, Me.tsbListCopyFile, Me.tssbListEdit})
        Me.ToolStripListManager.Location = New System.Drawing.Point(-3, 24)
        Me.ToolStripListManager.Name = "ToolStripListManager"
        Me.ToolStripListManager.Size = New System.Drawing.Size(480, 65)
        Me.ToolStripListManager.TabIndex = 20
        Me.ToolStripListManager.Text = "ToolStrip1"
        '
        'tsbListSpace1
        '
        Me.tsbListSpace1.AutoSize = False
        Me.tsbListSpace1.AutoToolTip = False
        Me.tsbListSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbListSpace1.Enabled = False
        Me.tsbListSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbListSpace1.Name = "tsbListSpace1"
        Me.tsbListSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbListSpace1.Text = "ToolStripButton1"
        '
        'tsbListSpace2
        '
        Me.tsbListSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbListSpace2.AutoSize = False
        Me.tsbListSpace2.AutoToolTip = False
        Me.tsbListSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbListSpace2.Enabled = False
        Me.tsbListSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbListSpace2.Name = "tsbListSpace2"
        Me.tsbListSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbListSpace2.Text = "ToolStripButton1"
        '
        'tslListManMain
        '
        Me.tslListManMain.AutoSize = False
        Me.tslListManMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslListManMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslListManMain.Image = My.Resources.Resources.List_man_48
        Me.tslListManMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslListManMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslListManMain.Name = "tslListManMain"
        Me.tslListManMain.Size = New System.Drawing.Size(230, 60)
        Me.tslListManMain.Text = "Resource Lists"
        Me.tslListManMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbListClose
        '
        Me.tsbListClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbListClose.AutoSize = False
        Me.tsbListClose.AutoToolTip = False
        Me.tsbListClose.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbListClose.Image = My.Resources.Resources.Close_Box_Red_24
        Me.tsbListClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbListClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbListClose.Name = "tsbListClose"
        Me.tsbListClose.Size = New System.Drawing.Size(60, 60)
        Me.tsbListClose.Text = "Close"
        Me.tsbListClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbListClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbListClose.ToolTipText = "Close List Manager"
        '
        'tsbListCopyFile
        '
        Me.tsbListCopyFile.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbListCopyFile.AutoSize = False
        Me.tsbListCopyFile.AutoToolTip = False
        Me.tsbListCopyFile.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbListCopyFile.Image = My.Resources.Resources.copy_to_file_24
        Me.tsbListCopyFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbListCopyFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbListCopyFile.Name = "tsbListCopyFile"
        Me.tsbListCopyFile.Size = New System.Drawing.Size(60, 60)
        Me.tsbListCopyFile.Text = "File copy"
        Me.tsbListCopyFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbListCopyFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbListCopyFile.ToolTipText = "Copy the list to a text file"
        '
        'tssbListEdit
        '
        Me.tssbListEdit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tssbListEdit.AutoSize = False
        Me.tssbListEdit.AutoToolTip = False
        Me.tssbListEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiListAdd, Me.tsmiListRename, Me.tsmiListDelete})
        Me.tssbListEdit.ForeColor = System.Drawing.Color.Gainsboro
        Me.tssbListEdit.Image = My.Resources.Resources.resource_edit_24
        Me.tssbListEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbListEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbListEdit.Name = "tssbListEdit"
        Me.tssbListEdit.Size = New System.Drawing.Size(60, 60)
        Me.tssbListEdit.Text = "Edit list"
        Me.tssbListEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tssbListEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tssbListEdit.ToolTipText = "Edit the selected list"
        '
        'tsmiListAdd
        '
        Me.tsmiListAdd.Image = My.Resources.Resources.add_new_16
        Me.tsmiListAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiListAdd.Name = "tsmiListAdd"
        Me.tsmiListAdd.Size = New System.Drawing.Size(150, 22)
        Me.tsmiListAdd.Text = "&Add New Item"
        Me.tsmiListAdd.ToolTipText = "Add a new item to the selected list"
        '
        'tsmiListRename
        '
        Me.tsmiListRename.Image = My.Resources.Resources.rename_16
        Me.tsmiListRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiListRename.Name = "tsmiListRename"
        Me.tsmiListRename.Size = New System.Drawing.Size(150, 22)
        Me.tsmiListRename.Text = "&Rename Item"
        Me.tsmiListRename.ToolTipText = "Rename the selected item"
        '
        'tsmiListDelete
        '
        Me.tsmiListDelete.Image = My.Resources.Resources.record_delete
        Me.tsmiListDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiListDelete.Name = "tsmiListDelete"
        Me.tsmiListDelete.Size = New System.Drawing.Size(150, 22)
        Me.tsmiListDelete.Text = "&Delete Item"
        Me.tsmiListDelete.ToolTipText = "Remove the selected item from the list and all related records"
        '
        'MenuStripListManager
        '
        Me.MenuStripListManager.BackColor = System.Drawing.Color.LightGray
        Me.MenuStripListManager.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ListToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStripListManager.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripListManager.Name = "MenuStripListManager"
        Me.MenuStripListManager.Size = New System.Drawing.Size(474, 24)
        Me.MenuStripListManager.TabIndex = 21
        Me.MenuStripListManager.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListCloseTSMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ListCloseTSMI
        '
        Me.ListCloseTSMI.Image = My.Resources.Resources.Close_Box_Red_16
        Me.ListCloseTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListCloseTSMI.Name = "ListCloseTSMI"
        Me.ListCloseTSMI.Size = New System.Drawing.Size(174, 22)
        Me.ListCloseTSMI.Text = "&Close List Manager"
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListAddNewTSMI, Me.ListRenameTSMI, Me.ListDeleteTSMI, Me.ToolStripSeparator1, Me.ListCopyFileTSMI})
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ListToolStripMenuItem.Text = "&List"
        '
        'ListAddNewTSMI
        '
        Me.ListAddNewTSMI.Image = My.Resources.Resources.add_new_16
        Me.ListAddNewTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListAddNewTSMI.Name = "ListAddNewTSMI"
        Me.ListAddNewTSMI.Size = New System.Drawing.Size(159, 22)
        Me.ListAddNewTSMI.Text = "&Add New Item..."
        Me.ListAddNewTSMI.ToolTipText = "Add a new item to the selected list"
        '
        'ListRenameTSMI
        '
        Me.ListRenameTSMI.Image = My.Resources.Resources.rename_16
        Me.ListRenameTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListRenameTSMI.Name = "ListRenameTSMI"
        Me.ListRenameTSMI.Size = New System.Drawing.Size(159, 22)
        Me.ListRenameTSMI.Text = "&Rename Item..."
        Me.ListRenameTSMI.ToolTipText = "Rename the selected item"
        '
        'ListDeleteTSMI
        '
        Me.ListDeleteTSMI.Image = My.Resources.Resources.record_delete
        Me.ListDeleteTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListDeleteTSMI.Name = "ListDeleteTSMI"
        Me.ListDeleteTSMI.Size = New System.Drawing.Size(159, 22)
        Me.ListDeleteTSMI.Text = "&Delete Item"
        Me.ListDeleteTSMI.ToolTipText = "Remove the selected item from the list and all related records"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(156, 6)
        '
        'ListCopyFileTSMI
        '
        Me.ListCopyFileTSMI.Image = My.Resources.Resources.copy_to_file_16
        Me.ListCopyFileTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListCopyFileTSMI.Name = "ListCopyFileTSMI"
        Me.ListCopyFileTSMI.Size = New System.Drawing.Size(159, 22)
        Me.ListCopyFileTSMI.Text = "&Copy to text file"
        Me.ListCopyFileTSMI.ToolTipText = "Save the list as a text file"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListHelpTSMI, Me.ToolStripSeparator2, Me.ListMusicGenreTSMI, Me.ListRatingTSMI, Me.ToolStripSeparator3, Me.ListAboutTSMI})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ListHelpTSMI
        '
        Me.ListHelpTSMI.Image = My.Resources.Resources.Help_16
        Me.ListHelpTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListHelpTSMI.Name = "ListHelpTSMI"
        Me.ListHelpTSMI.Size = New System.Drawing.Size(184, 22)
        Me.ListHelpTSMI.Text = "&View Help"
        Me.ListHelpTSMI.ToolTipText = "Help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'ListMusicGenreTSMI
        '
        Me.ListMusicGenreTSMI.Name = "ListMusicGenreTSMI"
        Me.ListMusicGenreTSMI.Size = New System.Drawing.Size(184, 22)
        Me.ListMusicGenreTSMI.Text = "About Music &Genre"
        '
        'ListRatingTSMI
        '
        Me.ListRatingTSMI.Name = "ListRatingTSMI"
        Me.ListRatingTSMI.Size = New System.Drawing.Size(184, 22)
        Me.ListRatingTSMI.Text = "About Film &Ratings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(181, 6)
        '
        'ListAboutTSMI
        '
        Me.ListAboutTSMI.Image = My.Resources.Resources.about_16
        Me.ListAboutTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ListAboutTSMI.Name = "ListAboutTSMI"
        Me.ListAboutTSMI.Size = New System.Drawing.Size(184, 22)
        Me.ListAboutTSMI.Text = "&About Resource Lists"
        '
        'StatusStripListMan
        '
        Me.StatusStripListMan.AutoSize = False
        Me.StatusStripListMan.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripListMan.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusListManWLMediaType})
        Me.StatusStripListMan.Location = New System.Drawing.Point(0, 490)
        Me.StatusStripListMan.Name = "StatusStripListMan"
        Me.StatusStripListMan.Size = New System.Drawing.Size(474, 22)
        Me.StatusStripListMan.SizingGrip = False
        Me.StatusStripListMan.TabIndex = 22
        Me.StatusStripListMan.Text = "StatusStrip1"
        '
        'lblStatusListManWLMediaType
        '
        Me.lblStatusListManWLMediaType.Name = "lblStatusListManWLMediaType"
        Me.lblStatusListManWLMediaType.Size = New System.Drawing.Size(0, 17)
        '
        'frmListManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(474, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStripListMan)
        Me.Controls.Add(Me.ToolStripListManager)
        Me.Controls.Add(Me.MenuStripListManager)
        Me.Controls.Add(Me.pnlListManager)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStripListManager
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmListManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rendaro MediaManager"
        Me.pnlListManager.ResumeLayout(False)
        Me.pnlListManager.PerformLayout()
        Me.ToolStripListManager.ResumeLayout(False)
        Me.ToolStripListManager.PerformLayout()
        Me.MenuStripListManager.ResumeLayout(False)
        Me.MenuStripListManager.PerformLayout()
        Me.StatusStripListMan.ResumeLayout(False)
        Me.StatusStripListMan.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlListManager As System.Windows.Forms.Panel
    Friend WithEvents lbListEditor As System.Windows.Forms.ListBox
    Friend WithEvents radbtnListLabel As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnListDistributor As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnListGenreVideo As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnListGenreAudio As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnListWishlist As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnListException As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnListEra As System.Windows.Forms.RadioButton
    Friend WithEvents lblListManTypeDescr As System.Windows.Forms.Label
    Friend WithEvents radbtnListVidMedia As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripListManager As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbListSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslListManMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbListClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbListCopyFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStripListManager As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssbListEdit As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ListCloseTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListAddNewTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListRenameTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListDeleteTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListCopyFileTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListHelpTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiListAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiListRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiListDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListAboutTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListMusicGenreTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListRatingTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStripListMan As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatusListManWLMediaType As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FolderBrowserDialogListMan As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tsbListSpace2 As System.Windows.Forms.ToolStripButton

End Class
