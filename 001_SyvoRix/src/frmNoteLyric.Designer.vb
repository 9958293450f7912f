<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoteLyric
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoteLyric))
        Me.ToolStripNoteLyric = New System.Windows.Forms.ToolStrip()
        Me.tsbNoteSpace1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbNoteSpace2 = New System.Windows.Forms.ToolStripButton()
        Me.tslNoteLyricMain = New System.Windows.Forms.ToolStripLabel()
        Me.tsddbFormat = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiNoteLyricFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiNoteLyricAlignL = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricAlignC = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricAlignR = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsddbEdit = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiNoteLyricSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiNoteLyricCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricDelText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiNoteLyricUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsddbFile = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiNoteLyricFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiNoteLyricSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricCopyFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiNoteLyricPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNoteLyricDelFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.rtxtNoteLyric = New System.Windows.Forms.RichTextBox()
        Me.ColorDialogNoteLyric = New System.Windows.Forms.ColorDialog()
        Me.FontDialogNoteLyric = New System.Windows.Forms.FontDialog()
        Me.lblNoteLyricRecord = New System.Windows.Forms.Label()
        Me.lblNoteLyricRecordDetails = New System.Windows.Forms.Label()
        Me.FolderBrowserDialogNoteLyric = New System.Windows.Forms.FolderBrowserDialog()
        Me.cmnuNoteLyric = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuNLSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuNLCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNLCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNLPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNLDelText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuNLFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmnuNLAlignL = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNLAlignC = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmnuNLAlignR = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripNoteLyric.SuspendLayout()
        Me.cmnuNoteLyric.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripNoteLyric
        '
        Me.ToolStripNoteLyric.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripNoteLyric.AutoSize = False
        Me.ToolStripNoteLyric.BackColor = System.Drawing.Color.Gray
        Me.ToolStripNoteLyric.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripNoteLyric.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripNoteLyric.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNoteSpace1, Me.tsbNoteSpace2, Me.tslNoteLyricMain, Me.tsddbFormat, Me.tsddbEdit, Me.tsddbFile})
        Me.ToolStripNoteLyric.Location = New System.Drawing.Point(-3, 0)
        Me.ToolStripNoteLyric.Name = "ToolStripNoteLyric"
        Me.ToolStripNoteLyric.Size = New System.Drawing.Size(540, 65)
        Me.ToolStripNoteLyric.TabIndex = 0
        Me.ToolStripNoteLyric.Text = "ToolStrip1"
        '
        'tsbNoteSpace1
        '
        Me.tsbNoteSpace1.AutoSize = False
        Me.tsbNoteSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNoteSpace1.Enabled = False
        Me.tsbNoteSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNoteSpace1.Name = "tsbNoteSpace1"
        Me.tsbNoteSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbNoteSpace1.Text = "ToolStripButton1"
        '
        'tsbNoteSpace2
        '
        Me.tsbNoteSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbNoteSpace2.AutoSize = False
        Me.tsbNoteSpace2.AutoToolTip = False
        Me.tsbNoteSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNoteSpace2.Enabled = False
        Me.tsbNoteSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNoteSpace2.Name = "tsbNoteSpace2"
        Me.tsbNoteSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbNoteSpace2.Text = "ToolStripButton1"
        '
        'tslNoteLyricMain
        '
        Me.tslNoteLyricMain.AutoSize = False
        Me.tslNoteLyricMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslNoteLyricMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslNoteLyricMain.Image = My.Resources.Resources.notes_48
        Me.tslNoteLyricMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslNoteLyricMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslNoteLyricMain.Name = "tslNoteLyricMain"
        Me.tslNoteLyricMain.Size = New System.Drawing.Size(200, 62)
        Me.tslNoteLyricMain.Text = "Notes/Lyrics"
        Me.tslNoteLyricMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsddbFormat
        '
        Me.tsddbFormat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsddbFormat.AutoSize = False
        Me.tsddbFormat.AutoToolTip = False
        Me.tsddbFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNoteLyricFont, Me.ToolStripSeparator2, Me.tsmiNoteLyricAlignL, Me.tsmiNoteLyricAlignC, Me.tsmiNoteLyricAlignR})
        Me.tsddbFormat.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsddbFormat.Image = My.Resources.Resources.Format_24
        Me.tsddbFormat.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbFormat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbFormat.Name = "tsddbFormat"
        Me.tsddbFormat.Size = New System.Drawing.Size(60, 60)
        Me.tsddbFormat.Text = "Format"
        Me.tsddbFormat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsddbFormat.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiNoteLyricFont
        '
        Me.tsmiNoteLyricFont.Enabled = False
        Me.tsmiNoteLyricFont.Image = My.Resources.Resources.font_16
        Me.tsmiNoteLyricFont.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricFont.Name = "tsmiNoteLyricFont"
        Me.tsmiNoteLyricFont.Size = New System.Drawing.Size(140, 22)
        Me.tsmiNoteLyricFont.Text = "&Font"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(137, 6)
        '
        'tsmiNoteLyricAlignL
        '
        Me.tsmiNoteLyricAlignL.Enabled = False
        Me.tsmiNoteLyricAlignL.Image = My.Resources.Resources.Text_align_left_16
        Me.tsmiNoteLyricAlignL.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricAlignL.Name = "tsmiNoteLyricAlignL"
        Me.tsmiNoteLyricAlignL.Size = New System.Drawing.Size(140, 22)
        Me.tsmiNoteLyricAlignL.Text = "Align &Left"
        '
        'tsmiNoteLyricAlignC
        '
        Me.tsmiNoteLyricAlignC.Enabled = False
        Me.tsmiNoteLyricAlignC.Image = My.Resources.Resources.text_align_center_16
        Me.tsmiNoteLyricAlignC.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricAlignC.Name = "tsmiNoteLyricAlignC"
        Me.tsmiNoteLyricAlignC.Size = New System.Drawing.Size(140, 22)
        Me.tsmiNoteLyricAlignC.Text = "Align &Center"
        '
        'tsmiNoteLyricAlignR
        '
        Me.tsmiNoteLyricAlignR.Enabled = False
        Me.tsmiNoteLyricAlignR.Image = My.Resources.Resources.text_align_right_16
        Me.tsmiNoteLyricAlignR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricAlignR.Name = "tsmiNoteLyricAlignR"
        Me.tsmiNoteLyricAlignR.Size = New System.Drawing.Size(140, 22)
        Me.tsmiNoteLyricAlignR.Text = "Align &Right"
        '
        'tsddbEdit
        '
        Me.tsddbEdit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsddbEdit.AutoSize = False
        Me.tsddbEdit.AutoToolTip = False
        Me.tsddbEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNoteLyricSelectAll, Me.ToolStripSeparator5, Me.tsmiNoteLyricCut, Me.tsmiNoteLyricCopy, Me.tsmiNoteLyricPaste, Me.tsmiNoteLyricDelText, Me.ToolStripSeparator4, Me.tsmiNoteLyricUndo, Me.tsmiNoteLyricRedo})
        Me.tsddbEdit.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsddbEdit.Image = My.Resources.Resources.edit_note_24
        Me.tsddbEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbEdit.Name = "tsddbEdit"
        Me.tsddbEdit.Size = New System.Drawing.Size(60, 60)
        Me.tsddbEdit.Text = "Edit"
        Me.tsddbEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsddbEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiNoteLyricSelectAll
        '
        Me.tsmiNoteLyricSelectAll.Enabled = False
        Me.tsmiNoteLyricSelectAll.Image = My.Resources.Resources.Select_all_16
        Me.tsmiNoteLyricSelectAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricSelectAll.Name = "tsmiNoteLyricSelectAll"
        Me.tsmiNoteLyricSelectAll.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricSelectAll.Text = "Select &All"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiNoteLyricCut
        '
        Me.tsmiNoteLyricCut.Enabled = False
        Me.tsmiNoteLyricCut.Image = My.Resources.Resources.Cut_16
        Me.tsmiNoteLyricCut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricCut.Name = "tsmiNoteLyricCut"
        Me.tsmiNoteLyricCut.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricCut.Text = "Cu&t"
        '
        'tsmiNoteLyricCopy
        '
        Me.tsmiNoteLyricCopy.Enabled = False
        Me.tsmiNoteLyricCopy.Image = My.Resources.Resources.copy_16
        Me.tsmiNoteLyricCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricCopy.Name = "tsmiNoteLyricCopy"
        Me.tsmiNoteLyricCopy.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricCopy.Text = "&Copy"
        '
        'tsmiNoteLyricPaste
        '
        Me.tsmiNoteLyricPaste.Enabled = False
        Me.tsmiNoteLyricPaste.Image = My.Resources.Resources.Paste_16
        Me.tsmiNoteLyricPaste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricPaste.Name = "tsmiNoteLyricPaste"
        Me.tsmiNoteLyricPaste.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricPaste.Text = "&Paste"
        '
        'tsmiNoteLyricDelText
        '
        Me.tsmiNoteLyricDelText.Enabled = False
        Me.tsmiNoteLyricDelText.Image = My.Resources.Resources.Delete_16
        Me.tsmiNoteLyricDelText.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricDelText.Name = "tsmiNoteLyricDelText"
        Me.tsmiNoteLyricDelText.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricDelText.Text = "&Delete Text"
        Me.tsmiNoteLyricDelText.ToolTipText = "Delete selected text"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(129, 6)
        '
        'tsmiNoteLyricUndo
        '
        Me.tsmiNoteLyricUndo.Enabled = False
        Me.tsmiNoteLyricUndo.Image = My.Resources.Resources.Undo_16
        Me.tsmiNoteLyricUndo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricUndo.Name = "tsmiNoteLyricUndo"
        Me.tsmiNoteLyricUndo.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricUndo.Text = "&Undo"
        '
        'tsmiNoteLyricRedo
        '
        Me.tsmiNoteLyricRedo.Enabled = False
        Me.tsmiNoteLyricRedo.Image = My.Resources.Resources.Redo_16
        Me.tsmiNoteLyricRedo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricRedo.Name = "tsmiNoteLyricRedo"
        Me.tsmiNoteLyricRedo.Size = New System.Drawing.Size(132, 22)
        Me.tsmiNoteLyricRedo.Text = "&Redo"
        '
        'tsddbFile
        '
        Me.tsddbFile.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsddbFile.AutoSize = False
        Me.tsddbFile.AutoToolTip = False
        Me.tsddbFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNoteLyricFind, Me.ToolStripSeparator3, Me.tsmiNoteLyricSave, Me.tsmiNoteLyricCopyFile, Me.tsmiNoteLyricSettings, Me.ToolStripSeparator1, Me.tsmiNoteLyricPrint, Me.tsmiNoteLyricDelFile})
        Me.tsddbFile.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsddbFile.Image = My.Resources.Resources.file_24
        Me.tsddbFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbFile.Name = "tsddbFile"
        Me.tsddbFile.Size = New System.Drawing.Size(60, 60)
        Me.tsddbFile.Text = "File"
        Me.tsddbFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsddbFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiNoteLyricFind
        '
        Me.tsmiNoteLyricFind.Enabled = False
        Me.tsmiNoteLyricFind.Image = My.Resources.Resources.websearch
        Me.tsmiNoteLyricFind.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricFind.Name = "tsmiNoteLyricFind"
        Me.tsmiNoteLyricFind.Size = New System.Drawing.Size(165, 22)
        Me.tsmiNoteLyricFind.Text = "&Find Lyrics..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(162, 6)
        '
        'tsmiNoteLyricSave
        '
        Me.tsmiNoteLyricSave.Image = My.Resources.Resources.Save_16
        Me.tsmiNoteLyricSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricSave.Name = "tsmiNoteLyricSave"
        Me.tsmiNoteLyricSave.Size = New System.Drawing.Size(165, 22)
        Me.tsmiNoteLyricSave.Text = "&Save As Rich Text"
        '
        'tsmiNoteLyricCopyFile
        '
        Me.tsmiNoteLyricCopyFile.Enabled = False
        Me.tsmiNoteLyricCopyFile.Image = My.Resources.Resources.copy_to_file_16
        Me.tsmiNoteLyricCopyFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricCopyFile.Name = "tsmiNoteLyricCopyFile"
        Me.tsmiNoteLyricCopyFile.Size = New System.Drawing.Size(165, 22)
        Me.tsmiNoteLyricCopyFile.Text = "&Copy To Text File"
        Me.tsmiNoteLyricCopyFile.ToolTipText = "Copy the contents to a text file"
        '
        'tsmiNoteLyricSettings
        '
        Me.tsmiNoteLyricSettings.Image = My.Resources.Resources.settings_16
        Me.tsmiNoteLyricSettings.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricSettings.Name = "tsmiNoteLyricSettings"
        Me.tsmiNoteLyricSettings.Size = New System.Drawing.Size(165, 22)
        Me.tsmiNoteLyricSettings.Text = "F&older Settings"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(162, 6)
        '
        'tsmiNoteLyricPrint
        '
        Me.tsmiNoteLyricPrint.Enabled = False
        Me.tsmiNoteLyricPrint.Image = My.Resources.Resources.Print_16
        Me.tsmiNoteLyricPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricPrint.Name = "tsmiNoteLyricPrint"
        Me.tsmiNoteLyricPrint.Size = New System.Drawing.Size(165, 22)
        Me.tsmiNoteLyricPrint.Text = "&Print"
        '
        'tsmiNoteLyricDelFile
        '
        Me.tsmiNoteLyricDelFile.Enabled = False
        Me.tsmiNoteLyricDelFile.Image = My.Resources.Resources.Delete_16
        Me.tsmiNoteLyricDelFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiNoteLyricDelFile.Name = "tsmiNoteLyricDelFile"
        Me.tsmiNoteLyricDelFile.Size = New System.Drawing.Size(165, 22)
        Me.tsmiNoteLyricDelFile.Text = "&Delete File"
        Me.tsmiNoteLyricDelFile.ToolTipText = "Delete saved file"
        '
        'rtxtNoteLyric
        '
        Me.rtxtNoteLyric.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtNoteLyric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtxtNoteLyric.ForeColor = System.Drawing.Color.Maroon
        Me.rtxtNoteLyric.Location = New System.Drawing.Point(7, 100)
        Me.rtxtNoteLyric.Name = "rtxtNoteLyric"
        Me.rtxtNoteLyric.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtxtNoteLyric.Size = New System.Drawing.Size(520, 355)
        Me.rtxtNoteLyric.TabIndex = 2
        Me.rtxtNoteLyric.Text = ""
        '
        'lblNoteLyricRecord
        '
        Me.lblNoteLyricRecord.AutoSize = True
        Me.lblNoteLyricRecord.Location = New System.Drawing.Point(5, 75)
        Me.lblNoteLyricRecord.Name = "lblNoteLyricRecord"
        Me.lblNoteLyricRecord.Size = New System.Drawing.Size(85, 13)
        Me.lblNoteLyricRecord.TabIndex = 3
        Me.lblNoteLyricRecord.Text = "Selected record:"
        '
        'lblNoteLyricRecordDetails
        '
        Me.lblNoteLyricRecordDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoteLyricRecordDetails.ForeColor = System.Drawing.Color.Black
        Me.lblNoteLyricRecordDetails.Location = New System.Drawing.Point(95, 73)
        Me.lblNoteLyricRecordDetails.Name = "lblNoteLyricRecordDetails"
        Me.lblNoteLyricRecordDetails.Size = New System.Drawing.Size(432, 23)
        Me.lblNoteLyricRecordDetails.TabIndex = 4
        '
        'cmnuNoteLyric
        '
        Me.cmnuNoteLyric.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuNLSelectAll, Me.ToolStripSeparator6, Me.cmnuNLCut, Me.cmnuNLCopy, Me.cmnuNLPaste, Me.cmnuNLDelText, Me.ToolStripSeparator7, Me.cmnuNLFont, Me.ToolStripSeparator8, Me.cmnuNLAlignL, Me.cmnuNLAlignC, Me.cmnuNLAlignR})
        Me.cmnuNoteLyric.Name = "cmnuNoteLyric"
        Me.cmnuNoteLyric.Size = New System.Drawing.Size(176, 220)
        '
        'cmnuNLSelectAll
        '
        Me.cmnuNLSelectAll.Enabled = False
        Me.cmnuNLSelectAll.Image = My.Resources.Resources.Select_all_16
        Me.cmnuNLSelectAll.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLSelectAll.Name = "cmnuNLSelectAll"
        Me.cmnuNLSelectAll.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLSelectAll.Text = "Select all"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(172, 6)
        '
        'cmnuNLCut
        '
        Me.cmnuNLCut.Enabled = False
        Me.cmnuNLCut.Image = My.Resources.Resources.Cut_16
        Me.cmnuNLCut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLCut.Name = "cmnuNLCut"
        Me.cmnuNLCut.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLCut.Text = "Cut"
        '
        'cmnuNLCopy
        '
        Me.cmnuNLCopy.Enabled = False
        Me.cmnuNLCopy.Image = My.Resources.Resources.copy_16
        Me.cmnuNLCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLCopy.Name = "cmnuNLCopy"
        Me.cmnuNLCopy.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLCopy.Text = "Copy"
        '
        'cmnuNLPaste
        '
        Me.cmnuNLPaste.Enabled = False
        Me.cmnuNLPaste.Image = My.Resources.Resources.Paste_16
        Me.cmnuNLPaste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLPaste.Name = "cmnuNLPaste"
        Me.cmnuNLPaste.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLPaste.Text = "Paste"
        '
        'cmnuNLDelText
        '
        Me.cmnuNLDelText.Enabled = False
        Me.cmnuNLDelText.Image = My.Resources.Resources.Delete_16
        Me.cmnuNLDelText.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLDelText.Name = "cmnuNLDelText"
        Me.cmnuNLDelText.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLDelText.Text = "Delete selected text"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(172, 6)
        '
        'cmnuNLFont
        '
        Me.cmnuNLFont.Enabled = False
        Me.cmnuNLFont.Image = My.Resources.Resources.font_16
        Me.cmnuNLFont.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLFont.Name = "cmnuNLFont"
        Me.cmnuNLFont.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLFont.Text = "Font..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(172, 6)
        '
        'cmnuNLAlignL
        '
        Me.cmnuNLAlignL.Enabled = False
        Me.cmnuNLAlignL.Image = My.Resources.Resources.Text_align_left_16
        Me.cmnuNLAlignL.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmnuNLAlignL.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLAlignL.Name = "cmnuNLAlignL"
        Me.cmnuNLAlignL.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLAlignL.Text = "Align left"
        '
        'cmnuNLAlignC
        '
        Me.cmnuNLAlignC.Enabled = False
        Me.cmnuNLAlignC.Image = My.Resources.Resources.text_align_center_16
        Me.cmnuNLAlignC.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLAlignC.Name = "cmnuNLAlignC"
        Me.cmnuNLAlignC.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLAlignC.Text = "Align center"
        '
        'cmnuNLAlignR
        '
        Me.cmnuNLAlignR.Enabled = False
        Me.cmnuNLAlignR.Image = My.Resources.Resources.text_align_right_16
        Me.cmnuNLAlignR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmnuNLAlignR.Name = "cmnuNLAlignR"
        Me.cmnuNLAlignR.Size = New System.Drawing.Size(175, 22)
        Me.cmnuNLAlignR.Text = "Align right"
        '
        'frmNoteLyric
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(534, 462)
        Me.Controls.Add(Me.lblNoteLyricRecordDetails)
        Me.Controls.Add(Me.lblNoteLyricRecord)
        Me.Controls.Add(Me.rtxtNoteLyric)
        Me.Controls.Add(Me.ToolStripNoteLyric)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(550, 500)
        Me.Name = "frmNoteLyric"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        Me.ToolStripNoteLyric.ResumeLayout(False)
        Me.ToolStripNoteLyric.PerformLayout()
        Me.cmnuNoteLyric.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripNoteLyric As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNoteSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslNoteLyricMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsddbEdit As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsddbFormat As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsddbFile As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiNoteLyricPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiNoteLyricAlignL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricAlignR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricAlignC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricDelText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbNoteSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents rtxtNoteLyric As System.Windows.Forms.RichTextBox
    Friend WithEvents ColorDialogNoteLyric As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialogNoteLyric As System.Windows.Forms.FontDialog
    Friend WithEvents tsmiNoteLyricSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiNoteLyricUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNoteLyricDelFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNoteLyricRecord As System.Windows.Forms.Label
    Friend WithEvents lblNoteLyricRecordDetails As System.Windows.Forms.Label
    Friend WithEvents tsmiNoteLyricSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiNoteLyricCopyFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialogNoteLyric As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tsmiNoteLyricSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNoteLyric As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuNLSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuNLCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNLCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNLPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNLDelText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuNLFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuNLAlignL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNLAlignC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuNLAlignR As System.Windows.Forms.ToolStripMenuItem
End Class
