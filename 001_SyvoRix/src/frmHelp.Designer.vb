<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.WebBrowserHelp = New System.Windows.Forms.WebBrowser()
        Me.btnHelp_Print = New System.Windows.Forms.Button()
        Me.mnuHelp = New System.Windows.Forms.MenuStrip()
        Me.tsbHelpBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbHelpForward = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbHelpStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbHelpRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbHelpHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbHelpPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbHelpPageProperties = New System.Windows.Forms.ToolStripMenuItem()
        Me.statstripHelp = New System.Windows.Forms.StatusStrip()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.mnuHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowserHelp
        '
        Me.WebBrowserHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserHelp.Location = New System.Drawing.Point(0, 24)
        Me.WebBrowserHelp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserHelp.Name = "WebBrowserHelp"
        Me.WebBrowserHelp.Size = New System.Drawing.Size(974, 628)
        Me.WebBrowserHelp.TabIndex = 0
        '
        'btnHelp_Print
        '
        Me.btnHelp_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnHelp_Print.Image = My.Resources.Resources.Print_16
        Me.btnHelp_Print.Location = New System.Drawing.Point(932, 1)
        Me.btnHelp_Print.Name = "btnHelp_Print"
        Me.btnHelp_Print.Size = New System.Drawing.Size(25, 25)
        Me.btnHelp_Print.TabIndex = 1
        Me.btnHelp_Print.UseVisualStyleBackColor = True
        '
        'mnuHelp
        '
        Me.mnuHelp.BackColor = System.Drawing.Color.LightGray
        Me.mnuHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHelpBack, Me.tsbHelpForward, Me.tsbHelpStop, Me.tsbHelpRefresh, Me.tsbHelpHome, Me.tsbHelpPrint, Me.tsbHelpPageProperties})
        Me.mnuHelp.Location = New System.Drawing.Point(0, 0)
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(974, 24)
        Me.mnuHelp.TabIndex = 2
        '
        'tsbHelpBack
        '
        Me.tsbHelpBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbHelpBack.Image = My.Resources.Resources.webback
        Me.tsbHelpBack.Name = "tsbHelpBack"
        Me.tsbHelpBack.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpBack.ToolTipText = "Back"
        '
        'tsbHelpForward
        '
        Me.tsbHelpForward.Image = My.Resources.Resources.webforward
        Me.tsbHelpForward.Name = "tsbHelpForward"
        Me.tsbHelpForward.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpForward.ToolTipText = "Forward"
        '
        'tsbHelpStop
        '
        Me.tsbHelpStop.Image = My.Resources.Resources.webstop
        Me.tsbHelpStop.Name = "tsbHelpStop"
        Me.tsbHelpStop.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpStop.ToolTipText = "Stop"
        '
        'tsbHelpRefresh
        '
        Me.tsbHelpRefresh.Image = My.Resources.Resources.webrefresh
        Me.tsbHelpRefresh.Name = "tsbHelpRefresh"
        Me.tsbHelpRefresh.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpRefresh.ToolTipText = "Refresh"
        '
        'tsbHelpHome
        '
        Me.tsbHelpHome.Image = My.Resources.Resources.webhome
        Me.tsbHelpHome.Name = "tsbHelpHome"
        Me.tsbHelpHome.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpHome.ToolTipText = "Home"
        '
        'tsbHelpPrint
        '
        Me.tsbHelpPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem})
        Me.tsbHelpPrint.Image = My.Resources.Resources.Print_16
        Me.tsbHelpPrint.Name = "tsbHelpPrint"
        Me.tsbHelpPrint.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpPrint.ToolTipText = "Print"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "Print..."
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Preview..."
        '
        'tsbHelpPageProperties
        '
        Me.tsbHelpPageProperties.Image = My.Resources.Resources.webpagesetup
        Me.tsbHelpPageProperties.Name = "tsbHelpPageProperties"
        Me.tsbHelpPageProperties.Size = New System.Drawing.Size(28, 20)
        Me.tsbHelpPageProperties.ToolTipText = "Page Properties"
        '
        'statstripHelp
        '
        Me.statstripHelp.BackColor = System.Drawing.Color.DarkGray
        Me.statstripHelp.Location = New System.Drawing.Point(0, 630)
        Me.statstripHelp.Name = "statstripHelp"
        Me.statstripHelp.Size = New System.Drawing.Size(974, 22)
        Me.statstripHelp.SizingGrip = False
        Me.statstripHelp.TabIndex = 3
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(974, 652)
        Me.Controls.Add(Me.statstripHelp)
        Me.Controls.Add(Me.btnHelp_Print)
        Me.Controls.Add(Me.WebBrowserHelp)
        Me.Controls.Add(Me.mnuHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuHelp
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager Help"
        Me.mnuHelp.ResumeLayout(False)
        Me.mnuHelp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WebBrowserHelp As System.Windows.Forms.WebBrowser
    Friend WithEvents btnHelp_Print As System.Windows.Forms.Button
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuStrip
    Friend WithEvents tsbHelpPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statstripHelp As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbHelpBack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbHelpForward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbHelpStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbHelpRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbHelpHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbHelpPageProperties As System.Windows.Forms.ToolStripMenuItem
End Class
