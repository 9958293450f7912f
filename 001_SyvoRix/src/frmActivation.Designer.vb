<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivation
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
        Me.pnlActivate = New System.Windows.Forms.Panel()
        Me.lblActivateHead = New System.Windows.Forms.Label()
        Me.pbActivateIcon = New System.Windows.Forms.PictureBox()
        Me.txtActivateKey = New System.Windows.Forms.TextBox()
        Me.btnActivateObtain = New System.Windows.Forms.Button()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.btnActivateClose = New System.Windows.Forms.Button()
        Me.lblActivateLicKey = New System.Windows.Forms.Label()
        Me.lblActivateStatus = New System.Windows.Forms.Label()
        Me.lblActivateInfo = New System.Windows.Forms.Label()
        Me.progbarActivate = New System.Windows.Forms.ProgressBar()
        Me.btnActivateEnterKey = New System.Windows.Forms.Button()
        Me.StatusStripActivate = New System.Windows.Forms.StatusStrip()
        Me.tsslStatusActivate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlActivate.SuspendLayout()
        CType(Me.pbActivateIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStripActivate.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlActivate
        '
        Me.pnlActivate.BackColor = System.Drawing.Color.Gray
        Me.pnlActivate.Controls.Add(Me.lblActivateHead)
        Me.pnlActivate.Controls.Add(Me.pbActivateIcon)
        Me.pnlActivate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlActivate.Location = New System.Drawing.Point(0, 0)
        Me.pnlActivate.Name = "pnlActivate"
        Me.pnlActivate.Size = New System.Drawing.Size(444, 60)
        Me.pnlActivate.TabIndex = 0
        '
        'lblActivateHead
        '
        Me.lblActivateHead.Font = New System.Drawing.Font("Segoe UI Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivateHead.ForeColor = System.Drawing.Color.White
        Me.lblActivateHead.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblActivateHead.Location = New System.Drawing.Point(60, 5)
        Me.lblActivateHead.Name = "lblActivateHead"
        Me.lblActivateHead.Size = New System.Drawing.Size(320, 50)
        Me.lblActivateHead.TabIndex = 1
        Me.lblActivateHead.Text = "Rendaro MediaManager Activation"
        Me.lblActivateHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbActivateIcon
        '
        Me.pbActivateIcon.BackgroundImage = My.Resources.Resources.activated_no_48
        Me.pbActivateIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbActivateIcon.Location = New System.Drawing.Point(0, 0)
        Me.pbActivateIcon.Name = "pbActivateIcon"
        Me.pbActivateIcon.Size = New System.Drawing.Size(60, 60)
        Me.pbActivateIcon.TabIndex = 0
        Me.pbActivateIcon.TabStop = False
        '
        'txtActivateKey
        '
        Me.txtActivateKey.BackColor = System.Drawing.SystemColors.Window
        Me.txtActivateKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActivateKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtActivateKey.Location = New System.Drawing.Point(15, 215)
        Me.txtActivateKey.Name = "txtActivateKey"
        Me.txtActivateKey.Size = New System.Drawing.Size(332, 21)
        Me.txtActivateKey.TabIndex = 2
        '
        'btnActivateObtain
        '
        Me.btnActivateObtain.Location = New System.Drawing.Point(30, 150)
        Me.btnActivateObtain.Name = "btnActivateObtain"
        Me.btnActivateObtain.Size = New System.Drawing.Size(190, 25)
        Me.btnActivateObtain.TabIndex = 0
        Me.btnActivateObtain.Text = "Obtain an activation key online"
        Me.btnActivateObtain.UseVisualStyleBackColor = True
        '
        'btnActivate
        '
        Me.btnActivate.Enabled = False
        Me.btnActivate.Location = New System.Drawing.Point(276, 247)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(75, 23)
        Me.btnActivate.TabIndex = 2
        Me.btnActivate.Text = "Activate..."
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'btnActivateClose
        '
        Me.btnActivateClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnActivateClose.Location = New System.Drawing.Point(357, 247)
        Me.btnActivateClose.Name = "btnActivateClose"
        Me.btnActivateClose.Size = New System.Drawing.Size(75, 23)
        Me.btnActivateClose.TabIndex = 3
        Me.btnActivateClose.Text = "Close"
        Me.btnActivateClose.UseVisualStyleBackColor = True
        '
        'lblActivateLicKey
        '
        Me.lblActivateLicKey.AutoSize = True
        Me.lblActivateLicKey.Location = New System.Drawing.Point(15, 195)
        Me.lblActivateLicKey.Name = "lblActivateLicKey"
        Me.lblActivateLicKey.Size = New System.Drawing.Size(77, 13)
        Me.lblActivateLicKey.TabIndex = 6
        Me.lblActivateLicKey.Text = "Activation key:"
        '
        'lblActivateStatus
        '
        Me.lblActivateStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActivateStatus.Location = New System.Drawing.Point(15, 70)
        Me.lblActivateStatus.Name = "lblActivateStatus"
        Me.lblActivateStatus.Size = New System.Drawing.Size(410, 23)
        Me.lblActivateStatus.TabIndex = 7
        Me.lblActivateStatus.Text = "Media manager has expired."
        '
        'lblActivateInfo
        '
        Me.lblActivateInfo.Location = New System.Drawing.Point(15, 120)
        Me.lblActivateInfo.Name = "lblActivateInfo"
        Me.lblActivateInfo.Size = New System.Drawing.Size(410, 23)
        Me.lblActivateInfo.TabIndex = 8
        Me.lblActivateInfo.Text = "You may purchase an activation key online to activate the product."
        '
        'progbarActivate
        '
        Me.progbarActivate.Location = New System.Drawing.Point(15, 95)
        Me.progbarActivate.Maximum = 15
        Me.progbarActivate.Name = "progbarActivate"
        Me.progbarActivate.Size = New System.Drawing.Size(410, 15)
        Me.progbarActivate.TabIndex = 9
        '
        'btnActivateEnterKey
        '
        Me.btnActivateEnterKey.Location = New System.Drawing.Point(226, 150)
        Me.btnActivateEnterKey.Name = "btnActivateEnterKey"
        Me.btnActivateEnterKey.Size = New System.Drawing.Size(190, 25)
        Me.btnActivateEnterKey.TabIndex = 1
        Me.btnActivateEnterKey.Text = "Enter activation key..."
        Me.btnActivateEnterKey.UseVisualStyleBackColor = True
        '
        'StatusStripActivate
        '
        Me.StatusStripActivate.BackColor = System.Drawing.Color.DarkGray
        Me.StatusStripActivate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslStatusActivate})
        Me.StatusStripActivate.Location = New System.Drawing.Point(0, 280)
        Me.StatusStripActivate.Name = "StatusStripActivate"
        Me.StatusStripActivate.Size = New System.Drawing.Size(444, 22)
        Me.StatusStripActivate.SizingGrip = False
        Me.StatusStripActivate.TabIndex = 10
        '
        'tsslStatusActivate
        '
        Me.tsslStatusActivate.Name = "tsslStatusActivate"
        Me.tsslStatusActivate.Size = New System.Drawing.Size(0, 17)
        '
        'frmActivation
        '
        Me.AcceptButton = Me.btnActivate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnActivateClose
        Me.ClientSize = New System.Drawing.Size(444, 302)
        Me.Controls.Add(Me.StatusStripActivate)
        Me.Controls.Add(Me.btnActivateEnterKey)
        Me.Controls.Add(Me.progbarActivate)
        Me.Controls.Add(Me.lblActivateInfo)
        Me.Controls.Add(Me.lblActivateStatus)
        Me.Controls.Add(Me.lblActivateLicKey)
        Me.Controls.Add(Me.btnActivateClose)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.btnActivateObtain)
        Me.Controls.Add(Me.txtActivateKey)
        Me.Controls.Add(Me.pnlActivate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        Me.pnlActivate.ResumeLayout(False)
        CType(Me.pbActivateIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStripActivate.ResumeLayout(False)
        Me.StatusStripActivate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlActivate As System.Windows.Forms.Panel
    Friend WithEvents pbActivateIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblActivateHead As System.Windows.Forms.Label
    Friend WithEvents txtActivateKey As System.Windows.Forms.TextBox
    Friend WithEvents btnActivateObtain As System.Windows.Forms.Button
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents btnActivateClose As System.Windows.Forms.Button
    Friend WithEvents lblActivateLicKey As System.Windows.Forms.Label
    Friend WithEvents lblActivateStatus As System.Windows.Forms.Label
    Friend WithEvents lblActivateInfo As System.Windows.Forms.Label
    Friend WithEvents progbarActivate As System.Windows.Forms.ProgressBar
    Friend WithEvents btnActivateEnterKey As System.Windows.Forms.Button
    Friend WithEvents StatusStripActivate As System.Windows.Forms.StatusStrip
    Friend WithEvents tsslStatusActivate As System.Windows.Forms.ToolStripStatusLabel
End Class
