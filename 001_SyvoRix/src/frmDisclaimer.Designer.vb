<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisclaimer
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
        Me.pbDisclaimer = New System.Windows.Forms.PictureBox()
        Me.lblDisclaimerPrompt = New System.Windows.Forms.Label()
        Me.btnDisclaimerCancel = New System.Windows.Forms.Button()
        Me.btnDisclaimerAccept = New System.Windows.Forms.Button()
        Me.pnlDisclaimer = New System.Windows.Forms.Panel()
        Me.lblDisclaimerText = New System.Windows.Forms.Label()
        CType(Me.pbDisclaimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDisclaimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbDisclaimer
        '
        Me.pbDisclaimer.BackgroundImage = Global.SyvoRix.My.Resources.Resources.Medman_icon_72
        Me.pbDisclaimer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbDisclaimer.Location = New System.Drawing.Point(0, 0)
        Me.pbDisclaimer.Name = "pbDisclaimer"
        Me.pbDisclaimer.Size = New System.Drawing.Size(80, 80)
        Me.pbDisclaimer.TabIndex = 0
        Me.pbDisclaimer.TabStop = False
        '
        'lblDisclaimerPrompt
        '
        Me.lblDisclaimerPrompt.AutoSize = True
        Me.lblDisclaimerPrompt.Location = New System.Drawing.Point(80, 10)
        Me.lblDisclaimerPrompt.Name = "lblDisclaimerPrompt"
        Me.lblDisclaimerPrompt.Size = New System.Drawing.Size(416, 13)
        Me.lblDisclaimerPrompt.TabIndex = 2
        Me.lblDisclaimerPrompt.Text = "Please read and accept the following disclaimer before installing Rendaro MediaMan" & _
    "ager:"
        '
        'btnDisclaimerCancel
        '
        Me.btnDisclaimerCancel.Location = New System.Drawing.Point(376, 287)
        Me.btnDisclaimerCancel.Name = "btnDisclaimerCancel"
        Me.btnDisclaimerCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnDisclaimerCancel.TabIndex = 3
        Me.btnDisclaimerCancel.Text = "Cancel"
        Me.btnDisclaimerCancel.UseVisualStyleBackColor = True
        '
        'btnDisclaimerAccept
        '
        Me.btnDisclaimerAccept.Location = New System.Drawing.Point(457, 287)
        Me.btnDisclaimerAccept.Name = "btnDisclaimerAccept"
        Me.btnDisclaimerAccept.Size = New System.Drawing.Size(75, 23)
        Me.btnDisclaimerAccept.TabIndex = 4
        Me.btnDisclaimerAccept.Text = "Accept"
        Me.btnDisclaimerAccept.UseVisualStyleBackColor = True
        '
        'pnlDisclaimer
        '
        Me.pnlDisclaimer.BackColor = System.Drawing.Color.White
        Me.pnlDisclaimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDisclaimer.Controls.Add(Me.lblDisclaimerText)
        Me.pnlDisclaimer.Location = New System.Drawing.Point(80, 30)
        Me.pnlDisclaimer.Name = "pnlDisclaimer"
        Me.pnlDisclaimer.Size = New System.Drawing.Size(450, 245)
        Me.pnlDisclaimer.TabIndex = 5
        '
        'lblDisclaimerText
        '
        Me.lblDisclaimerText.BackColor = System.Drawing.Color.Transparent
        Me.lblDisclaimerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisclaimerText.ForeColor = System.Drawing.Color.DimGray
        Me.lblDisclaimerText.Location = New System.Drawing.Point(5, 5)
        Me.lblDisclaimerText.Name = "lblDisclaimerText"
        Me.lblDisclaimerText.Size = New System.Drawing.Size(420, 230)
        Me.lblDisclaimerText.TabIndex = 2
        '
        'frmDisclaimer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(544, 322)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlDisclaimer)
        Me.Controls.Add(Me.btnDisclaimerAccept)
        Me.Controls.Add(Me.btnDisclaimerCancel)
        Me.Controls.Add(Me.lblDisclaimerPrompt)
        Me.Controls.Add(Me.pbDisclaimer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisclaimer"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager Disclaimer and Software License"
        CType(Me.pbDisclaimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDisclaimer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbDisclaimer As System.Windows.Forms.PictureBox
    Friend WithEvents lblDisclaimerPrompt As System.Windows.Forms.Label
    Friend WithEvents btnDisclaimerCancel As System.Windows.Forms.Button
    Friend WithEvents btnDisclaimerAccept As System.Windows.Forms.Button
    Friend WithEvents pnlDisclaimer As System.Windows.Forms.Panel
    Friend WithEvents lblDisclaimerText As System.Windows.Forms.Label
End Class
