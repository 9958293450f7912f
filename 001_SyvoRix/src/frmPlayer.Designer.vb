<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlayer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPlayer))
        Me.StatusStripPlayer = New System.Windows.Forms.StatusStrip()
        Me.tsslStatusPlayer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslStatusPlayerError = New System.Windows.Forms.ToolStripStatusLabel()
        Me.listPlay = New System.Windows.Forms.ListView()
        Me.colPlayerPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colPlayerName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.WMPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.StatusStripPlayer.SuspendLayout()
        CType(Me.WMPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStripPlayer
        '
        Me.StatusStripPlayer.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripPlayer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusPlayer, Me.tsslStatusPlayerError})
        Me.StatusStripPlayer.Location = New System.Drawing.Point(0, 360)
        Me.StatusStripPlayer.Name = "StatusStripPlayer"
        Me.StatusStripPlayer.Size = New System.Drawing.Size(639, 22)
        Me.StatusStripPlayer.SizingGrip = False
        Me.StatusStripPlayer.TabIndex = 4
        Me.StatusStripPlayer.Text = "StatusStrip1"
        '
        'tsslStatusPlayer
        '
        Me.tsslStatusPlayer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsslStatusPlayer.Name = "tsslStatusPlayer"
        Me.tsslStatusPlayer.Size = New System.Drawing.Size(0, 17)
        '
        'tsslStatusPlayerError
        '
        Me.tsslStatusPlayerError.ForeColor = System.Drawing.Color.Red
        Me.tsslStatusPlayerError.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsslStatusPlayerError.Name = "tsslStatusPlayerError"
        Me.tsslStatusPlayerError.Size = New System.Drawing.Size(0, 17)
        '
        'listPlay
        '
        Me.listPlay.BackColor = System.Drawing.Color.Gray
        Me.listPlay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listPlay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPlayerPath, Me.colPlayerName})
        Me.listPlay.ForeColor = System.Drawing.Color.Gainsboro
        Me.listPlay.FullRowSelect = True
        Me.listPlay.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listPlay.HideSelection = False
        Me.listPlay.LabelWrap = False
        Me.listPlay.Location = New System.Drawing.Point(335, 5)
        Me.listPlay.MultiSelect = False
        Me.listPlay.Name = "listPlay"
        Me.listPlay.ShowGroups = False
        Me.listPlay.ShowItemToolTips = True
        Me.listPlay.Size = New System.Drawing.Size(300, 350)
        Me.listPlay.TabIndex = 6
        Me.listPlay.UseCompatibleStateImageBehavior = False
        Me.listPlay.View = System.Windows.Forms.View.Details
        '
        'colPlayerPath
        '
        Me.colPlayerPath.Text = "Media Path"
        Me.colPlayerPath.Width = 0
        '
        'colPlayerName
        '
        Me.colPlayerName.Text = "Media List"
        Me.colPlayerName.Width = 300
        '
        'WMPlayer
        '
        Me.WMPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WMPlayer.Enabled = True
        Me.WMPlayer.Location = New System.Drawing.Point(5, 5)
        Me.WMPlayer.Name = "WMPlayer"
        Me.WMPlayer.OcxState = CType(resources.GetObject("WMPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WMPlayer.Size = New System.Drawing.Size(325, 350)
        Me.WMPlayer.TabIndex = 0
        '
        'frmPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(639, 382)
        Me.Controls.Add(Me.listPlay)
        Me.Controls.Add(Me.StatusStripPlayer)
        Me.Controls.Add(Me.WMPlayer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPlayer"
        Me.Text = "Media Player"
        Me.StatusStripPlayer.ResumeLayout(False)
        Me.StatusStripPlayer.PerformLayout()
        CType(Me.WMPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WMPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents StatusStripPlayer As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslStatusPlayer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents listPlay As System.Windows.Forms.ListView
    Friend WithEvents colPlayerPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPlayerName As System.Windows.Forms.ColumnHeader
    Friend WithEvents tsslStatusPlayerError As System.Windows.Forms.ToolStripStatusLabel
End Class
