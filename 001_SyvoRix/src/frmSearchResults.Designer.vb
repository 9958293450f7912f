<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchResults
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchResults))
        Me.dgvSearchResults = New System.Windows.Forms.DataGridView
        Me.StatusStripSearchResults = New System.Windows.Forms.StatusStrip
        Me.lblStatusRecordsSR = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatusPhraseSR = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatusLoadSR = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatusExportSR = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSearchResults = New System.Windows.Forms.ToolStrip
        Me.tsbSearchResultSpace1 = New System.Windows.Forms.ToolStripButton
        Me.tsbSearchResultSpace2 = New System.Windows.Forms.ToolStripButton
        Me.tslSearchResultsMain = New System.Windows.Forms.ToolStripLabel
        Me.tsbSearchResGoto = New System.Windows.Forms.ToolStripButton
        Me.tsbSearchResExport = New System.Windows.Forms.ToolStripButton
        Me.tsbSearchResDupDelete = New System.Windows.Forms.ToolStripButton
        CType(Me.dgvSearchResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStripSearchResults.SuspendLayout()
        Me.ToolStripSearchResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvSearchResults
        '
        Me.dgvSearchResults.AllowUserToAddRows = False
        Me.dgvSearchResults.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.dgvSearchResults.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSearchResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSearchResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSearchResults.Location = New System.Drawing.Point(0, 65)
        Me.dgvSearchResults.MultiSelect = False
        Me.dgvSearchResults.Name = "dgvSearchResults"
        Me.dgvSearchResults.ReadOnly = True
        Me.dgvSearchResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSearchResults.Size = New System.Drawing.Size(884, 463)
        Me.dgvSearchResults.TabIndex = 0
        '
        'StatusStripSearchResults
        '
        Me.StatusStripSearchResults.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripSearchResults.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatusRecordsSR, Me.lblStatusPhraseSR, Me.lblStatusLoadSR, Me.lblStatusExportSR})
        Me.StatusStripSearchResults.Location = New System.Drawing.Point(0, 530)
        Me.StatusStripSearchResults.Name = "StatusStripSearchResults"
        Me.StatusStripSearchResults.Size = New System.Drawing.Size(884, 22)
        Me.StatusStripSearchResults.SizingGrip = False
        Me.StatusStripSearchResults.TabIndex = 4
        '
        'lblStatusRecordsSR
        '
        Me.lblStatusRecordsSR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatusRecordsSR.Name = "lblStatusRecordsSR"
        Me.lblStatusRecordsSR.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusPhraseSR
        '
        Me.lblStatusPhraseSR.Name = "lblStatusPhraseSR"
        Me.lblStatusPhraseSR.Size = New System.Drawing.Size(0, 17)
        '
        'lblStatusLoadSR
        '
        Me.lblStatusLoadSR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusLoadSR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusLoadSR.Name = "lblStatusLoadSR"
        Me.lblStatusLoadSR.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusLoadSR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatusExportSR
        '
        Me.lblStatusExportSR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusExportSR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lblStatusExportSR.Name = "lblStatusExportSR"
        Me.lblStatusExportSR.Size = New System.Drawing.Size(0, 17)
        Me.lblStatusExportSR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSearchResults
        '
        Me.ToolStripSearchResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripSearchResults.AutoSize = False
        Me.ToolStripSearchResults.BackColor = System.Drawing.Color.Gray
        Me.ToolStripSearchResults.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripSearchResults.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripSearchResults.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSearchResultSpace1, Me.tsbSearchResultSpace2, Me.tslSearchResultsMain, Me.tsbSearchResGoto, Me.tsbSearchResExport, Me.tsbSearchResDupDelete})
        Me.ToolStripSearchResults.Location = New System.Drawing.Point(-3, 0)
        Me.ToolStripSearchResults.Name = "ToolStripSearchResults"
        Me.ToolStripSearchResults.Size = New System.Drawing.Size(890, 65)
        Me.ToolStripSearchResults.TabIndex = 5
        Me.ToolStripSearchResults.Text = "ToolStrip1"
        '
        'tsbSearchResultSpace1
        '
        Me.tsbSearchResultSpace1.AutoSize = False
        Me.tsbSearchResultSpace1.AutoToolTip = False
        Me.tsbSearchResultSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSearchResultSpace1.Enabled = False
        Me.tsbSearchResultSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchResultSpace1.Name = "tsbSearchResultSpace1"
        Me.tsbSearchResultSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbSearchResultSpace1.Text = "ToolStripButton1"
        '
        'tsbSearchResultSpace2
        '
        Me.tsbSearchResultSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSearchResultSpace2.AutoSize = False
        Me.tsbSearchResultSpace2.AutoToolTip = False
        Me.tsbSearchResultSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSearchResultSpace2.Enabled = False
        Me.tsbSearchResultSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchResultSpace2.Name = "tsbSearchResultSpace2"
        Me.tsbSearchResultSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbSearchResultSpace2.Text = "ToolStripButton3"
        '
        'tslSearchResultsMain
        '
        Me.tslSearchResultsMain.AutoSize = False
        Me.tslSearchResultsMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslSearchResultsMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslSearchResultsMain.Image = My.Resources.Resources.Search_results_48
        Me.tslSearchResultsMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslSearchResultsMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslSearchResultsMain.Name = "tslSearchResultsMain"
        Me.tslSearchResultsMain.Size = New System.Drawing.Size(500, 62)
        Me.tslSearchResultsMain.Text = "Search Results"
        Me.tslSearchResultsMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbSearchResGoto
        '
        Me.tsbSearchResGoto.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSearchResGoto.AutoSize = False
        Me.tsbSearchResGoto.AutoToolTip = False
        Me.tsbSearchResGoto.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbSearchResGoto.Image = My.Resources.Resources.record_lookup_24
        Me.tsbSearchResGoto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSearchResGoto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchResGoto.Name = "tsbSearchResGoto"
        Me.tsbSearchResGoto.Size = New System.Drawing.Size(60, 60)
        Me.tsbSearchResGoto.Text = "Location"
        Me.tsbSearchResGoto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSearchResGoto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSearchResGoto.ToolTipText = "Open the database location"
        '
        'tsbSearchResExport
        '
        Me.tsbSearchResExport.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSearchResExport.AutoSize = False
        Me.tsbSearchResExport.AutoToolTip = False
        Me.tsbSearchResExport.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbSearchResExport.Image = My.Resources.Resources.export_24
        Me.tsbSearchResExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSearchResExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchResExport.Name = "tsbSearchResExport"
        Me.tsbSearchResExport.Size = New System.Drawing.Size(60, 60)
        Me.tsbSearchResExport.Text = "Export"
        Me.tsbSearchResExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSearchResExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSearchResExport.ToolTipText = "Export the results to a file format"
        '
        'tsbSearchResDupDelete
        '
        Me.tsbSearchResDupDelete.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSearchResDupDelete.AutoSize = False
        Me.tsbSearchResDupDelete.AutoToolTip = False
        Me.tsbSearchResDupDelete.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbSearchResDupDelete.Image = My.Resources.Resources.Duplicates_delete_24
        Me.tsbSearchResDupDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSearchResDupDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchResDupDelete.Name = "tsbSearchResDupDelete"
        Me.tsbSearchResDupDelete.Size = New System.Drawing.Size(60, 60)
        Me.tsbSearchResDupDelete.Text = "Delete"
        Me.tsbSearchResDupDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSearchResDupDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSearchResDupDelete.ToolTipText = "Delete the duplicates"
        Me.tsbSearchResDupDelete.Visible = False
        '
        'frmSearchResults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 552)
        Me.Controls.Add(Me.ToolStripSearchResults)
        Me.Controls.Add(Me.StatusStripSearchResults)
        Me.Controls.Add(Me.dgvSearchResults)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearchResults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        CType(Me.dgvSearchResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStripSearchResults.ResumeLayout(False)
        Me.StatusStripSearchResults.PerformLayout()
        Me.ToolStripSearchResults.ResumeLayout(False)
        Me.ToolStripSearchResults.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvSearchResults As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStripSearchResults As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatusRecordsSR As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusLoadSR As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSearchResults As System.Windows.Forms.ToolStrip
    Friend WithEvents tslSearchResultsMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbSearchResultSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSearchResGoto As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSearchResExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSearchResultSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblStatusExportSR As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatusPhraseSR As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbSearchResDupDelete As System.Windows.Forms.ToolStripButton
End Class
