<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lblAboutVersion = New System.Windows.Forms.Label()
        Me.lblAboutCopyright = New System.Windows.Forms.Label()
        Me.btnAboutClose = New System.Windows.Forms.Button()
        Me.lblAboutCreated = New System.Windows.Forms.Label()
        Me.lblAboutWarning = New System.Windows.Forms.Label()
        Me.btnAboutActivate = New System.Windows.Forms.Button()
        Me.lblAboutAppName = New System.Windows.Forms.Label()
        Me.pbAboutLogo = New System.Windows.Forms.PictureBox()
        Me.gbAbout = New System.Windows.Forms.GroupBox()
        Me.lblAboutActiveKey = New System.Windows.Forms.Label()
        Me.lblAboutLicensedTo = New System.Windows.Forms.Label()
        Me.lblAboutKeyDescr = New System.Windows.Forms.Label()
        Me.lblAboutLicensedToDescr = New System.Windows.Forms.Label()
        Me.lblAboutWinVersion = New System.Windows.Forms.Label()
        Me.btnAboutDisclaimer = New System.Windows.Forms.Button()
        Me.pbAboutZalrorel = New System.Windows.Forms.PictureBox()
        CType(Me.pbAboutLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAbout.SuspendLayout()
        CType(Me.pbAboutZalrorel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAboutVersion
        '
        Me.lblAboutVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblAboutVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutVersion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutVersion.Location = New System.Drawing.Point(37, 140)
        Me.lblAboutVersion.Name = "lblAboutVersion"
        Me.lblAboutVersion.Size = New System.Drawing.Size(500, 20)
        Me.lblAboutVersion.TabIndex = 1
        Me.lblAboutVersion.Text = "Version {0}.{1}.{2}.{3}"
        Me.lblAboutVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAboutCopyright
        '
        Me.lblAboutCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblAboutCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutCopyright.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutCopyright.Location = New System.Drawing.Point(137, 160)
        Me.lblAboutCopyright.Name = "lblAboutCopyright"
        Me.lblAboutCopyright.Size = New System.Drawing.Size(300, 20)
        Me.lblAboutCopyright.TabIndex = 2
        Me.lblAboutCopyright.Text = "© Copyright"
        Me.lblAboutCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAboutClose
        '
        Me.btnAboutClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAboutClose.Location = New System.Drawing.Point(462, 357)
        Me.btnAboutClose.Name = "btnAboutClose"
        Me.btnAboutClose.Size = New System.Drawing.Size(100, 23)
        Me.btnAboutClose.TabIndex = 6
        Me.btnAboutClose.Text = "Close"
        Me.btnAboutClose.UseVisualStyleBackColor = True
        '
        'lblAboutCreated
        '
        Me.lblAboutCreated.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutCreated.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutCreated.Location = New System.Drawing.Point(26, 190)
        Me.lblAboutCreated.Name = "lblAboutCreated"
        Me.lblAboutCreated.Size = New System.Drawing.Size(522, 20)
        Me.lblAboutCreated.TabIndex = 3
        Me.lblAboutCreated.Text = "Created by"
        Me.lblAboutCreated.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAboutWarning
        '
        Me.lblAboutWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutWarning.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutWarning.Location = New System.Drawing.Point(60, 395)
        Me.lblAboutWarning.Name = "lblAboutWarning"
        Me.lblAboutWarning.Size = New System.Drawing.Size(496, 21)
        Me.lblAboutWarning.TabIndex = 7
        Me.lblAboutWarning.Text = "This is a product of Zalrorel."
        '
        'btnAboutActivate
        '
        Me.btnAboutActivate.Location = New System.Drawing.Point(462, 271)
        Me.btnAboutActivate.Name = "btnAboutActivate"
        Me.btnAboutActivate.Size = New System.Drawing.Size(100, 23)
        Me.btnAboutActivate.TabIndex = 15
        Me.btnAboutActivate.Text = "Activate"
        Me.btnAboutActivate.UseVisualStyleBackColor = True
        '
        'lblAboutAppName
        '
        Me.lblAboutAppName.BackColor = System.Drawing.Color.Transparent
        Me.lblAboutAppName.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutAppName.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblAboutAppName.Image = Global.SyvoRix.My.Resources.Resources.medman_logo_name_large
        Me.lblAboutAppName.Location = New System.Drawing.Point(2, 55)
        Me.lblAboutAppName.Name = "lblAboutAppName"
        Me.lblAboutAppName.Size = New System.Drawing.Size(570, 90)
        Me.lblAboutAppName.TabIndex = 0
        '
        'pbAboutLogo
        '
        Me.pbAboutLogo.BackColor = System.Drawing.Color.Transparent
        Me.pbAboutLogo.BackgroundImage = CType(resources.GetObject("pbAboutLogo.BackgroundImage"), System.Drawing.Image)
        Me.pbAboutLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbAboutLogo.Location = New System.Drawing.Point(260, 5)
        Me.pbAboutLogo.Name = "pbAboutLogo"
        Me.pbAboutLogo.Size = New System.Drawing.Size(55, 55)
        Me.pbAboutLogo.TabIndex = 0
        Me.pbAboutLogo.TabStop = False
        '
        'gbAbout
        '
        Me.gbAbout.Controls.Add(Me.lblAboutActiveKey)
        Me.gbAbout.Controls.Add(Me.lblAboutLicensedTo)
        Me.gbAbout.Controls.Add(Me.lblAboutKeyDescr)
        Me.gbAbout.Controls.Add(Me.lblAboutLicensedToDescr)
        Me.gbAbout.Location = New System.Drawing.Point(10, 265)
        Me.gbAbout.Name = "gbAbout"
        Me.gbAbout.Size = New System.Drawing.Size(440, 115)
        Me.gbAbout.TabIndex = 18
        Me.gbAbout.TabStop = False
        '
        'lblAboutActiveKey
        '
        Me.lblAboutActiveKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutActiveKey.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutActiveKey.Location = New System.Drawing.Point(12, 80)
        Me.lblAboutActiveKey.Name = "lblAboutActiveKey"
        Me.lblAboutActiveKey.Size = New System.Drawing.Size(350, 23)
        Me.lblAboutActiveKey.TabIndex = 17
        '
        'lblAboutLicensedTo
        '
        Me.lblAboutLicensedTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutLicensedTo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutLicensedTo.Location = New System.Drawing.Point(12, 35)
        Me.lblAboutLicensedTo.Name = "lblAboutLicensedTo"
        Me.lblAboutLicensedTo.Size = New System.Drawing.Size(400, 23)
        Me.lblAboutLicensedTo.TabIndex = 16
        '
        'lblAboutKeyDescr
        '
        Me.lblAboutKeyDescr.AutoSize = True
        Me.lblAboutKeyDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutKeyDescr.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutKeyDescr.Location = New System.Drawing.Point(12, 60)
        Me.lblAboutKeyDescr.Name = "lblAboutKeyDescr"
        Me.lblAboutKeyDescr.Size = New System.Drawing.Size(82, 15)
        Me.lblAboutKeyDescr.TabIndex = 15
        Me.lblAboutKeyDescr.Text = "Activation key:"
        '
        'lblAboutLicensedToDescr
        '
        Me.lblAboutLicensedToDescr.AutoSize = True
        Me.lblAboutLicensedToDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutLicensedToDescr.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutLicensedToDescr.Location = New System.Drawing.Point(12, 15)
        Me.lblAboutLicensedToDescr.Name = "lblAboutLicensedToDescr"
        Me.lblAboutLicensedToDescr.Size = New System.Drawing.Size(157, 15)
        Me.lblAboutLicensedToDescr.TabIndex = 14
        Me.lblAboutLicensedToDescr.Text = "This program is licensed to:"
        '
        'lblAboutWinVersion
        '
        Me.lblAboutWinVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutWinVersion.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblAboutWinVersion.Location = New System.Drawing.Point(26, 220)
        Me.lblAboutWinVersion.Name = "lblAboutWinVersion"
        Me.lblAboutWinVersion.Size = New System.Drawing.Size(522, 40)
        Me.lblAboutWinVersion.TabIndex = 19
        Me.lblAboutWinVersion.Text = "Windows Version"
        Me.lblAboutWinVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAboutDisclaimer
        '
        Me.btnAboutDisclaimer.Location = New System.Drawing.Point(462, 300)
        Me.btnAboutDisclaimer.Name = "btnAboutDisclaimer"
        Me.btnAboutDisclaimer.Size = New System.Drawing.Size(100, 23)
        Me.btnAboutDisclaimer.TabIndex = 20
        Me.btnAboutDisclaimer.Text = "Disclaimer"
        Me.btnAboutDisclaimer.UseVisualStyleBackColor = True
        '
        'pbAboutZalrorel
        '
        Me.pbAboutZalrorel.Image = Global.SyvoRix.My.Resources.Resources.Zalrorel_48x24
        Me.pbAboutZalrorel.Location = New System.Drawing.Point(10, 388)
        Me.pbAboutZalrorel.Name = "pbAboutZalrorel"
        Me.pbAboutZalrorel.Size = New System.Drawing.Size(50, 25)
        Me.pbAboutZalrorel.TabIndex = 21
        Me.pbAboutZalrorel.TabStop = False
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnAboutClose
        Me.ClientSize = New System.Drawing.Size(574, 422)
        Me.Controls.Add(Me.pbAboutZalrorel)
        Me.Controls.Add(Me.btnAboutDisclaimer)
        Me.Controls.Add(Me.lblAboutWinVersion)
        Me.Controls.Add(Me.gbAbout)
        Me.Controls.Add(Me.pbAboutLogo)
        Me.Controls.Add(Me.btnAboutActivate)
        Me.Controls.Add(Me.lblAboutWarning)
        Me.Controls.Add(Me.lblAboutCreated)
        Me.Controls.Add(Me.btnAboutClose)
        Me.Controls.Add(Me.lblAboutCopyright)
        Me.Controls.Add(Me.lblAboutVersion)
        Me.Controls.Add(Me.lblAboutAppName)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        CType(Me.pbAboutLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAbout.ResumeLayout(False)
        Me.gbAbout.PerformLayout()
        CType(Me.pbAboutZalrorel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAboutVersion As System.Windows.Forms.Label
    Friend WithEvents lblAboutCopyright As System.Windows.Forms.Label
    Friend WithEvents btnAboutClose As System.Windows.Forms.Button
    Friend WithEvents lblAboutCreated As System.Windows.Forms.Label
    Friend WithEvents lblAboutWarning As System.Windows.Forms.Label
    Friend WithEvents btnAboutActivate As System.Windows.Forms.Button
    Friend WithEvents lblAboutAppName As System.Windows.Forms.Label
    Friend WithEvents pbAboutLogo As System.Windows.Forms.PictureBox
    Friend WithEvents gbAbout As System.Windows.Forms.GroupBox
    Friend WithEvents lblAboutActiveKey As System.Windows.Forms.Label
    Friend WithEvents lblAboutLicensedTo As System.Windows.Forms.Label
    Friend WithEvents lblAboutKeyDescr As System.Windows.Forms.Label
    Friend WithEvents lblAboutLicensedToDescr As System.Windows.Forms.Label
    Friend WithEvents lblAboutWinVersion As System.Windows.Forms.Label
    Friend WithEvents btnAboutDisclaimer As System.Windows.Forms.Button
    Friend WithEvents pbAboutZalrorel As System.Windows.Forms.PictureBox
End Class
