<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutOthers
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
        Me.btnAboutOthersOK = New System.Windows.Forms.Button()
        Me.pbAboutOthersIcon = New System.Windows.Forms.PictureBox()
        Me.lblAboutOthersInfo = New System.Windows.Forms.Label()
        Me.lblAboutOthersVersion = New System.Windows.Forms.Label()
        Me.lblAboutOthersCopyright = New System.Windows.Forms.Label()
        Me.lblAboutOthersMP3Link = New System.Windows.Forms.LinkLabel()
        Me.lblAboutOthersHead = New System.Windows.Forms.Label()
        CType(Me.pbAboutOthersIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAboutOthersOK
        '
        Me.btnAboutOthersOK.Location = New System.Drawing.Point(357, 317)
        Me.btnAboutOthersOK.Name = "btnAboutOthersOK"
        Me.btnAboutOthersOK.Size = New System.Drawing.Size(75, 23)
        Me.btnAboutOthersOK.TabIndex = 0
        Me.btnAboutOthersOK.Text = "OK"
        Me.btnAboutOthersOK.UseVisualStyleBackColor = True
        '
        'pbAboutOthersIcon
        '
        Me.pbAboutOthersIcon.BackColor = System.Drawing.Color.Transparent
        Me.pbAboutOthersIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbAboutOthersIcon.Location = New System.Drawing.Point(30, 15)
        Me.pbAboutOthersIcon.Name = "pbAboutOthersIcon"
        Me.pbAboutOthersIcon.Size = New System.Drawing.Size(60, 60)
        Me.pbAboutOthersIcon.TabIndex = 1
        Me.pbAboutOthersIcon.TabStop = False
        '
        'lblAboutOthersInfo
        '
        Me.lblAboutOthersInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutOthersInfo.ForeColor = System.Drawing.Color.White
        Me.lblAboutOthersInfo.Location = New System.Drawing.Point(30, 85)
        Me.lblAboutOthersInfo.Name = "lblAboutOthersInfo"
        Me.lblAboutOthersInfo.Size = New System.Drawing.Size(400, 180)
        Me.lblAboutOthersInfo.TabIndex = 2
        '
        'lblAboutOthersVersion
        '
        Me.lblAboutOthersVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutOthersVersion.ForeColor = System.Drawing.Color.White
        Me.lblAboutOthersVersion.Location = New System.Drawing.Point(30, 265)
        Me.lblAboutOthersVersion.Name = "lblAboutOthersVersion"
        Me.lblAboutOthersVersion.Size = New System.Drawing.Size(380, 20)
        Me.lblAboutOthersVersion.TabIndex = 3
        Me.lblAboutOthersVersion.Text = "Version {0}.{1}.{2}.{3}"
        Me.lblAboutOthersVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAboutOthersCopyright
        '
        Me.lblAboutOthersCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutOthersCopyright.ForeColor = System.Drawing.Color.White
        Me.lblAboutOthersCopyright.Location = New System.Drawing.Point(30, 285)
        Me.lblAboutOthersCopyright.Name = "lblAboutOthersCopyright"
        Me.lblAboutOthersCopyright.Size = New System.Drawing.Size(380, 20)
        Me.lblAboutOthersCopyright.TabIndex = 4
        Me.lblAboutOthersCopyright.Text = "Copyright"
        Me.lblAboutOthersCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAboutOthersMP3Link
        '
        Me.lblAboutOthersMP3Link.AutoSize = True
        Me.lblAboutOthersMP3Link.Location = New System.Drawing.Point(30, 322)
        Me.lblAboutOthersMP3Link.Name = "lblAboutOthersMP3Link"
        Me.lblAboutOthersMP3Link.Size = New System.Drawing.Size(67, 13)
        Me.lblAboutOthersMP3Link.TabIndex = 5
        Me.lblAboutOthersMP3Link.TabStop = True
        Me.lblAboutOthersMP3Link.Text = "About ID3v2"
        '
        'lblAboutOthersHead
        '
        Me.lblAboutOthersHead.BackColor = System.Drawing.Color.Transparent
        Me.lblAboutOthersHead.Font = New System.Drawing.Font("Arial Narrow", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutOthersHead.ForeColor = System.Drawing.Color.White
        Me.lblAboutOthersHead.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAboutOthersHead.Location = New System.Drawing.Point(90, 20)
        Me.lblAboutOthersHead.Name = "lblAboutOthersHead"
        Me.lblAboutOthersHead.Size = New System.Drawing.Size(340, 50)
        Me.lblAboutOthersHead.TabIndex = 6
        Me.lblAboutOthersHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAboutOthers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(444, 352)
        Me.Controls.Add(Me.lblAboutOthersHead)
        Me.Controls.Add(Me.lblAboutOthersMP3Link)
        Me.Controls.Add(Me.lblAboutOthersCopyright)
        Me.Controls.Add(Me.lblAboutOthersVersion)
        Me.Controls.Add(Me.lblAboutOthersInfo)
        Me.Controls.Add(Me.pbAboutOthersIcon)
        Me.Controls.Add(Me.btnAboutOthersOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAboutOthers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rendaro MediaManager"
        CType(Me.pbAboutOthersIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAboutOthersOK As System.Windows.Forms.Button
    Friend WithEvents pbAboutOthersIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblAboutOthersInfo As System.Windows.Forms.Label
    Friend WithEvents lblAboutOthersVersion As System.Windows.Forms.Label
    Friend WithEvents lblAboutOthersCopyright As System.Windows.Forms.Label
    Friend WithEvents lblAboutOthersMP3Link As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAboutOthersHead As System.Windows.Forms.Label
End Class
