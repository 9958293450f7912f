<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTagReader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTagReader))
        Me.ListViewTagData = New System.Windows.Forms.ListView()
        Me.ColumnHeaderCategory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderInformation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStripTagReader = New System.Windows.Forms.StatusStrip()
        Me.tsslStatusTagWarning = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslStatusTagMessage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslStatusTagProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbImage = New System.Windows.Forms.PictureBox()
        Me.lblTagReaderPic = New System.Windows.Forms.Label()
        Me.pbFileFormat = New System.Windows.Forms.PictureBox()
        Me.lblFileNameDescr = New System.Windows.Forms.Label()
        Me.cbTagReaderFiles = New System.Windows.Forms.ComboBox()
        Me.ToolStripTagReader = New System.Windows.Forms.ToolStrip()
        Me.tsbTagSpace1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbTagSpace2 = New System.Windows.Forms.ToolStripButton()
        Me.tslTagMain = New System.Windows.Forms.ToolStripLabel()
        Me.tsbTagReadClose = New System.Windows.Forms.ToolStripButton()
        Me.tsbTagReaderInfo = New System.Windows.Forms.ToolStripButton()
        Me.ToolTipTagReader = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTagFileName = New System.Windows.Forms.Panel()
        Me.lblTagFileName = New System.Windows.Forms.Label()
        Me.StatusStripTagReader.SuspendLayout()
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFileFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripTagReader.SuspendLayout()
        Me.pnlTagFileName.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListViewTagData
        '
        Me.ListViewTagData.BackColor = System.Drawing.SystemColors.Window
        Me.ListViewTagData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderCategory, Me.ColumnHeaderInformation})
        Me.ListViewTagData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListViewTagData.Location = New System.Drawing.Point(10, 140)
        Me.ListViewTagData.Name = "ListViewTagData"
        Me.ListViewTagData.Size = New System.Drawing.Size(575, 390)
        Me.ListViewTagData.TabIndex = 0
        Me.ListViewTagData.UseCompatibleStateImageBehavior = False
        Me.ListViewTagData.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderCategory
        '
        Me.ColumnHeaderCategory.Text = "Category"
        Me.ColumnHeaderCategory.Width = 160
        '
        'ColumnHeaderInformation
        '
        Me.ColumnHeaderInformation.Text = "Information"
        Me.ColumnHeaderInformation.Width = 410
        '
        'StatusStripTagReader
        '
        Me.StatusStripTagReader.AutoSize = False
        Me.StatusStripTagReader.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripTagReader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusTagWarning, Me.tsslStatusTagMessage, Me.tsslStatusTagProgress})
        Me.StatusStripTagReader.Location = New System.Drawing.Point(0, 540)
        Me.StatusStripTagReader.Name = "StatusStripTagReader"
        Me.StatusStripTagReader.Size = New System.Drawing.Size(784, 22)
        Me.StatusStripTagReader.SizingGrip = False
        Me.StatusStripTagReader.TabIndex = 1
        Me.StatusStripTagReader.Text = "StatusStrip1"
        '
        'tsslStatusTagWarning
        '
        Me.tsslStatusTagWarning.BackColor = System.Drawing.Color.Transparent
        Me.tsslStatusTagWarning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsslStatusTagWarning.Name = "tsslStatusTagWarning"
        Me.tsslStatusTagWarning.Size = New System.Drawing.Size(0, 17)
        '
        'tsslStatusTagMessage
        '
        Me.tsslStatusTagMessage.Name = "tsslStatusTagMessage"
        Me.tsslStatusTagMessage.Size = New System.Drawing.Size(0, 17)
        '
        'tsslStatusTagProgress
        '
        Me.tsslStatusTagProgress.Name = "tsslStatusTagProgress"
        Me.tsslStatusTagProgress.Size = New System.Drawing.Size(0, 17)
        '
        'pbImage
        '
        Me.pbImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbImage.Location = New System.Drawing.Point(595, 350)
        Me.pbImage.Name = "pbImage"
        Me.pbImage.Size = New System.Drawing.Size(180, 180)
        Me.pbImage.TabIndex = 2
        Me.pbImage.TabStop = False
        '
        'lblTagReaderPic
        '
        Me.lblTagReaderPic.AutoSize = True
        Me.lblTagReaderPic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTagReaderPic.Location = New System.Drawing.Point(595, 330)
        Me.lblTagReaderPic.Name = "lblTagReaderPic"
        Me.lblTagReaderPic.Size = New System.Drawing.Size(89, 13)
        Me.lblTagReaderPic.TabIndex = 4
        Me.lblTagReaderPic.Text = "Album art picture:"
        '
        'pbFileFormat
        '
        Me.pbFileFormat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbFileFormat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbFileFormat.Location = New System.Drawing.Point(715, 70)
        Me.pbFileFormat.Name = "pbFileFormat"
        Me.pbFileFormat.Size = New System.Drawing.Size(60, 60)
        Me.pbFileFormat.TabIndex = 5
        Me.pbFileFormat.TabStop = False
        '
        'lblFileNameDescr
        '
        Me.lblFileNameDescr.AutoSize = True
        Me.lblFileNameDescr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFileNameDescr.Location = New System.Drawing.Point(10, 74)
        Me.lblFileNameDescr.Name = "lblFileNameDescr"
        Me.lblFileNameDescr.Size = New System.Drawing.Size(55, 13)
        Me.lblFileNameDescr.TabIndex = 8
        Me.lblFileNameDescr.Text = "File name:"
        '
        'cbTagReaderFiles
        '
        Me.cbTagReaderFiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTagReaderFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTagReaderFiles.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbTagReaderFiles.FormattingEnabled = True
        Me.cbTagReaderFiles.Location = New System.Drawing.Point(70, 70)
        Me.cbTagReaderFiles.Name = "cbTagReaderFiles"
        Me.cbTagReaderFiles.Size = New System.Drawing.Size(639, 21)
        Me.cbTagReaderFiles.TabIndex = 10
        '
        'ToolStripTagReader
        '
        Me.ToolStripTagReader.AutoSize = False
        Me.ToolStripTagReader.BackColor = System.Drawing.Color.Gray
        Me.ToolStripTagReader.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripTagReader.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripTagReader.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStripTagReader.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbTagSpace1, Me.tsbTagSpace2, Me.tslTagMain, Me.tsbTagReadClose, Me.tsbTagReaderInfo})
        Me.ToolStripTagReader.Location = New System.Drawing.Point(-3, 0)
        Me.ToolStripTagReader.Name = "ToolStripTagReader"
        Me.ToolStripTagReader.Size = New System.Drawing.Size(790, 65)
        Me.ToolStripTagReader.TabIndex = 11
        '
        'tsbTagSpace1
        '
        Me.tsbTagSpace1.AutoSize = False
        Me.tsbTagSpace1.AutoToolTip = False
        Me.tsbTagSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTagSpace1.Enabled = False
        Me.tsbTagSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTagSpace1.Name = "tsbTagSpace1"
        Me.tsbTagSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbTagSpace1.Text = "ToolStripButton1"
        '
        'tsbTagSpace2
        '
        Me.tsbTagSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbTagSpace2.AutoSize = False
        Me.tsbTagSpace2.AutoToolTip = False
        Me.tsbTagSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTagSpace2.Enabled = False
        Me.tsbTagSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTagSpace2.Name = "tsbTagSpace2"
        Me.tsbTagSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbTagSpace2.Text = "ToolStripButton1"
        '
        'tslTagMain
        '
        Me.tslTagMain.AutoSize = False
        Me.tslTagMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslTagMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslTagMain.Image = My.Resources.Resources.Tag_reader_48
        Me.tslTagMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslTagMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslTagMain.Name = "tslTagMain"
        Me.tslTagMain.Size = New System.Drawing.Size(200, 62)
        Me.tslTagMain.Text = "Tag Reader"
        Me.tslTagMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbTagReadClose
        '
        Me.tsbTagReadClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbTagReadClose.AutoSize = False
        Me.tsbTagReadClose.AutoToolTip = False
        Me.tsbTagReadClose.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbTagReadClose.Image = My.Resources.Resources.Close_Box_Red_24
        Me.tsbTagReadClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbTagReadClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTagReadClose.Name = "tsbTagReadClose"
        Me.tsbTagReadClose.Size = New System.Drawing.Size(60, 60)
        Me.tsbTagReadClose.Text = "Close"
        Me.tsbTagReadClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbTagReadClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbTagReaderInfo
        '
        Me.tsbTagReaderInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbTagReaderInfo.AutoSize = False
        Me.tsbTagReaderInfo.AutoToolTip = False
        Me.tsbTagReaderInfo.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbTagReaderInfo.Image = My.Resources.Resources.info_24
        Me.tsbTagReaderInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbTagReaderInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTagReaderInfo.Name = "tsbTagReaderInfo"
        Me.tsbTagReaderInfo.Size = New System.Drawing.Size(60, 60)
        Me.tsbTagReaderInfo.Text = "Info"
        Me.tsbTagReaderInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbTagReaderInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'pnlTagFileName
        '
        Me.pnlTagFileName.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlTagFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTagFileName.Controls.Add(Me.lblTagFileName)
        Me.pnlTagFileName.Location = New System.Drawing.Point(10, 95)
        Me.pnlTagFileName.Name = "pnlTagFileName"
        Me.pnlTagFileName.Size = New System.Drawing.Size(699, 35)
        Me.pnlTagFileName.TabIndex = 12
        '
        'lblTagFileName
        '
        Me.lblTagFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTagFileName.Location = New System.Drawing.Point(5, 5)
        Me.lblTagFileName.Name = "lblTagFileName"
        Me.lblTagFileName.Size = New System.Drawing.Size(685, 23)
        Me.lblTagFileName.TabIndex = 0
        Me.lblTagFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTagReader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlTagFileName)
        Me.Controls.Add(Me.ToolStripTagReader)
        Me.Controls.Add(Me.cbTagReaderFiles)
        Me.Controls.Add(Me.lblFileNameDescr)
        Me.Controls.Add(Me.pbFileFormat)
        Me.Controls.Add(Me.lblTagReaderPic)
        Me.Controls.Add(Me.pbImage)
        Me.Controls.Add(Me.StatusStripTagReader)
        Me.Controls.Add(Me.ListViewTagData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTagReader"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rendaro MediaManager"
        Me.StatusStripTagReader.ResumeLayout(False)
        Me.StatusStripTagReader.PerformLayout()
        CType(Me.pbImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFileFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripTagReader.ResumeLayout(False)
        Me.ToolStripTagReader.PerformLayout()
        Me.pnlTagFileName.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListViewTagData As System.Windows.Forms.ListView
    Friend WithEvents StatusStripTagReader As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslStatusTagWarning As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pbImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblTagReaderPic As System.Windows.Forms.Label
    Friend WithEvents pbFileFormat As System.Windows.Forms.PictureBox
    Friend WithEvents lblFileNameDescr As System.Windows.Forms.Label
    Friend WithEvents cbTagReaderFiles As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeaderCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderInformation As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripTagReader As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbTagSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslTagMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbTagReadClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbTagSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsslStatusTagMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslStatusTagProgress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTipTagReader As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTagFileName As System.Windows.Forms.Panel
    Friend WithEvents lblTagFileName As System.Windows.Forms.Label
    Friend WithEvents tsbTagReaderInfo As System.Windows.Forms.ToolStripButton
End Class
