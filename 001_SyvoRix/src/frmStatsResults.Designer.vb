<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatsResults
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatsResults))
        Me.dgvStatsResults = New System.Windows.Forms.DataGridView
        Me.StatusStripStatResults = New System.Windows.Forms.StatusStrip
        Me.lblStatusStatResCount = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatusStatisticsResults = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatusStatResMessage = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsbStatResultSpace1 = New System.Windows.Forms.ToolStripButton
        Me.tsbStatResultSpace2 = New System.Windows.Forms.ToolStripButton
        Me.tslStatResultsMain = New System.Windows.Forms.ToolStripLabel
        Me.tsbStatResultGoto = New System.Windows.Forms.ToolStripButton
        Me.tsbStatResultCopyFile = New System.Windows.Forms.ToolStripButton
        Me.ToolStripStatResults = New System.Windows.Forms.ToolStrip
        CType(Me.dgvStatsResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStripStatResults.SuspendLayout()
        Me.ToolStripStatResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvStatsResults
        '
        Me.dgvStatsResults.AllowUserToAddRows = False
        Me.dgvStatsResults.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.dgvStatsResults.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvStatsResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvStatsResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStatsResults.Location = New System.Drawing.Point(0, 65)
        Me.dgvStatsResults.MultiSelect = False
        Me.dgvStatsResults.Name = "dgvStatsResults"
        Me.dgvStatsResults.ReadOnly = True
        Me.dgvStatsResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStatsResults.Size = New System.Drawing.Size(554, 454)
        Me.dgvStatsResults.TabIndex = 0
        '
        'StatusStripStatResults
        '
        Me.StatusStripStatResults.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripStatResults.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusStatResCount, Me.lblStatusStatisticsResults, Me.lblStatusStatResMessage})
        Me.StatusStripStatResults.Location = New System.Drawing.Point(0, 520)
        Me.StatusStripStatResults.Name = "StatusStripStatResults"
        Me.StatusStripStatResults.Size = New System.Drawing.Size(554, 22)
        Me.StatusStripStatResults.SizingGrip = False
        Me.StatusStripStatResults.TabIndex = 5
        Me.StatusStripStatResults.Text = "StatusStrip1"
        '
        'lblStatusStatResCount
        '
        Me.lblStatusStatResCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatusStatResCount.Name = "lblStatusStatResCount"
        Me.lblStatusStatResCount.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusStatisticsResults
        '
        Me.lblStatusStatisticsResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatusStatisticsResults.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusStatisticsResults.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusStatisticsResults.Name = "lblStatusStatisticsResults"
        Me.lblStatusStatisticsResults.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusStatisticsResults.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusStatResMessage
        '
        Me.lblStatusStatResMessage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusStatResMessage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusStatResMessage.Name = "lblStatusStatResMessage"
        Me.lblStatusStatResMessage.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusStatResMessage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbStatResultSpace1
        '
        Me.tsbStatResultSpace1.AutoSize = False
        Me.tsbStatResultSpace1.AutoToolTip = False
        Me.tsbStatResultSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStatResultSpace1.Enabled = False
        Me.tsbStatResultSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatResultSpace1.Name = "tsbStatResultSpace1"
        Me.tsbStatResultSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbStatResultSpace1.Text = "ToolStripButton1"
        '
        'tsbStatResultSpace2
        '
        Me.tsbStatResultSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbStatResultSpace2.AutoSize = False
        Me.tsbStatResultSpace2.AutoToolTip = False
        Me.tsbStatResultSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStatResultSpace2.Enabled = False
        Me.tsbStatResultSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatResultSpace2.Name = "tsbStatResultSpace2"
        Me.tsbStatResultSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbStatResultSpace2.Text = "ToolStripButton1"
        '
        'tslStatResultsMain
        '
        Me.tslStatResultsMain.AutoSize = False
        Me.tslStatResultsMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslStatResultsMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslStatResultsMain.Image = My.Resources.Resources.stat_search_results_48
        Me.tslStatResultsMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslStatResultsMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslStatResultsMain.Name = "tslStatResultsMain"
        Me.tslStatResultsMain.Size = New System.Drawing.Size(230, 62)
        Me.tslStatResultsMain.Text = "Statistic Results"
        Me.tslStatResultsMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbStatResultGoto
        '
        Me.tsbStatResultGoto.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbStatResultGoto.AutoSize = False
        Me.tsbStatResultGoto.AutoToolTip = False
        Me.tsbStatResultGoto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbStatResultGoto.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbStatResultGoto.Image = My.Resources.Resources.record_lookup_24
        Me.tsbStatResultGoto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStatResultGoto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatResultGoto.Name = "tsbStatResultGoto"
        Me.tsbStatResultGoto.Size = New System.Drawing.Size(60, 60)
        Me.tsbStatResultGoto.Text = "Location"
        Me.tsbStatResultGoto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbStatResultGoto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbStatResultGoto.ToolTipText = "Open the database location"
        '
        'tsbStatResultCopyFile
        '
        Me.tsbStatResultCopyFile.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbStatResultCopyFile.AutoSize = False
        Me.tsbStatResultCopyFile.AutoToolTip = False
        Me.tsbStatResultCopyFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbStatResultCopyFile.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbStatResultCopyFile.Image = My.Resources.Resources.copy_to_file_24
        Me.tsbStatResultCopyFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbStatResultCopyFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStatResultCopyFile.Name = "tsbStatResultCopyFile"
        Me.tsbStatResultCopyFile.Size = New System.Drawing.Size(60, 60)
        Me.tsbStatResultCopyFile.Text = "File copy"
        Me.tsbStatResultCopyFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbStatResultCopyFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbStatResultCopyFile.ToolTipText = "Copy the results to a text file"
        '
        'ToolStripStatResults
        '
        Me.ToolStripStatResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripStatResults.AutoSize = False
        Me.ToolStripStatResults.BackColor = System.Drawing.Color.Gray
        Me.ToolStripStatResults.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripStatResults.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripStatResults.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbStatResultSpace1, Me.tsbStatResultSpace2, Me.tslStatResultsMain, Me.tsbStatResultGoto, Me.tsbStatResultCopyFile})
        Me.ToolStripStatResults.Location = New System.Drawing.Point(-3, 0)
        Me.ToolStripStatResults.Name = "ToolStripStatResults"
        Me.ToolStripStatResults.Size = New System.Drawing.Size(560, 65)
        Me.ToolStripStatResults.TabIndex = 4
        Me.ToolStripStatResults.Text = "ToolStrip1"
        '
        'frmStatsResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(554, 542)
        Me.Controls.Add(Me.StatusStripStatResults)
        Me.Controls.Add(Me.ToolStripStatResults)
        Me.Controls.Add(Me.dgvStatsResults)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(570, 580)
        Me.Name = "frmStatsResults"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rendaro MediaManager"
        Me.TopMost = True
        CType(Me.dgvStatsResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStripStatResults.ResumeLayout(False)
        Me.StatusStripStatResults.PerformLayout()
        Me.ToolStripStatResults.ResumeLayout(False)
        Me.ToolStripStatResults.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvStatsResults As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStripStatResults As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatusStatisticsResults As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusStatResMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusStatResCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbStatResultSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStatResultSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslStatResultsMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbStatResultGoto As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbStatResultCopyFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatResults As System.Windows.Forms.ToolStrip
End Class
