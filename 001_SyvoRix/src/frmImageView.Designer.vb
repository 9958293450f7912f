<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImageView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImageView))
        Me.pbImageViewer = New System.Windows.Forms.PictureBox()
        Me.btnNone = New System.Windows.Forms.Button()
        Me.btnCenter = New System.Windows.Forms.Button()
        Me.btnStretch = New System.Windows.Forms.Button()
        Me.btnZoom = New System.Windows.Forms.Button()
        Me.ToolTipImageView = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pbImageViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbImageViewer
        '
        Me.pbImageViewer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbImageViewer.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pbImageViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbImageViewer.Location = New System.Drawing.Point(2, 40)
        Me.pbImageViewer.Name = "pbImageViewer"
        Me.pbImageViewer.Size = New System.Drawing.Size(480, 470)
        Me.pbImageViewer.TabIndex = 0
        Me.pbImageViewer.TabStop = False
        '
        'btnNone
        '
        Me.btnNone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNone.Image = My.Resources.Resources.none_16
        Me.btnNone.Location = New System.Drawing.Point(5, 5)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(30, 30)
        Me.btnNone.TabIndex = 0
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnCenter
        '
        Me.btnCenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCenter.Image = My.Resources.Resources.center_16
        Me.btnCenter.Location = New System.Drawing.Point(41, 5)
        Me.btnCenter.Name = "btnCenter"
        Me.btnCenter.Size = New System.Drawing.Size(30, 30)
        Me.btnCenter.TabIndex = 1
        Me.btnCenter.UseVisualStyleBackColor = True
        '
        'btnStretch
        '
        Me.btnStretch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnStretch.Image = My.Resources.Resources.stretch_16
        Me.btnStretch.Location = New System.Drawing.Point(77, 5)
        Me.btnStretch.Name = "btnStretch"
        Me.btnStretch.Size = New System.Drawing.Size(30, 30)
        Me.btnStretch.TabIndex = 2
        Me.btnStretch.UseVisualStyleBackColor = True
        '
        'btnZoom
        '
        Me.btnZoom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnZoom.Image = My.Resources.Resources.zoom_16
        Me.btnZoom.Location = New System.Drawing.Point(113, 5)
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.Size = New System.Drawing.Size(30, 30)
        Me.btnZoom.TabIndex = 3
        Me.btnZoom.UseVisualStyleBackColor = True
        '
        'frmImageView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(484, 512)
        Me.Controls.Add(Me.btnZoom)
        Me.Controls.Add(Me.btnStretch)
        Me.Controls.Add(Me.btnCenter)
        Me.Controls.Add(Me.btnNone)
        Me.Controls.Add(Me.pbImageViewer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImageView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image Viewer"
        CType(Me.pbImageViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbImageViewer As System.Windows.Forms.PictureBox
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents btnCenter As System.Windows.Forms.Button
    Friend WithEvents btnStretch As System.Windows.Forms.Button
    Friend WithEvents btnZoom As System.Windows.Forms.Button
    Friend WithEvents ToolTipImageView As System.Windows.Forms.ToolTip
End Class
