<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompressOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompressOption))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnConvertOpenMan = New System.Windows.Forms.Button()
        Me.btnConvertVideo = New System.Windows.Forms.Button()
        Me.btnConvertAudio = New System.Windows.Forms.Button()
        Me.lblConvertOptionMain = New System.Windows.Forms.Label()
        Me.pbConvertOption = New System.Windows.Forms.PictureBox()
        Me.btnConvertCancel = New System.Windows.Forms.Button()
        Me.ToolTipConvertOption = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.pbConvertOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnConvertOpenMan)
        Me.Panel1.Controls.Add(Me.btnConvertVideo)
        Me.Panel1.Controls.Add(Me.btnConvertAudio)
        Me.Panel1.Controls.Add(Me.lblConvertOptionMain)
        Me.Panel1.Location = New System.Drawing.Point(-3, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 110)
        Me.Panel1.TabIndex = 0
        '
        'btnConvertOpenMan
        '
        Me.btnConvertOpenMan.Image = My.Resources.Resources.compr_media_man_32
        Me.btnConvertOpenMan.Location = New System.Drawing.Point(232, 40)
        Me.btnConvertOpenMan.Name = "btnConvertOpenMan"
        Me.btnConvertOpenMan.Size = New System.Drawing.Size(50, 50)
        Me.btnConvertOpenMan.TabIndex = 6
        Me.btnConvertOpenMan.UseVisualStyleBackColor = True
        '
        'btnConvertVideo
        '
        Me.btnConvertVideo.Image = My.Resources.Resources.video_32
        Me.btnConvertVideo.Location = New System.Drawing.Point(176, 40)
        Me.btnConvertVideo.Name = "btnConvertVideo"
        Me.btnConvertVideo.Size = New System.Drawing.Size(50, 50)
        Me.btnConvertVideo.TabIndex = 5
        Me.btnConvertVideo.UseVisualStyleBackColor = True
        '
        'btnConvertAudio
        '
        Me.btnConvertAudio.Image = My.Resources.Resources.audio_32
        Me.btnConvertAudio.Location = New System.Drawing.Point(120, 40)
        Me.btnConvertAudio.Name = "btnConvertAudio"
        Me.btnConvertAudio.Size = New System.Drawing.Size(50, 50)
        Me.btnConvertAudio.TabIndex = 4
        Me.btnConvertAudio.UseVisualStyleBackColor = True
        '
        'lblConvertOptionMain
        '
        Me.lblConvertOptionMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConvertOptionMain.Location = New System.Drawing.Point(85, 5)
        Me.lblConvertOptionMain.Name = "lblConvertOptionMain"
        Me.lblConvertOptionMain.Size = New System.Drawing.Size(250, 30)
        Me.lblConvertOptionMain.TabIndex = 2
        Me.lblConvertOptionMain.Text = "Select a media category:"
        '
        'pbConvertOption
        '
        Me.pbConvertOption.BackColor = System.Drawing.Color.Silver
        Me.pbConvertOption.BackgroundImage = My.Resources.Resources.compressed_media_72
        Me.pbConvertOption.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbConvertOption.Location = New System.Drawing.Point(5, 5)
        Me.pbConvertOption.Name = "pbConvertOption"
        Me.pbConvertOption.Size = New System.Drawing.Size(80, 80)
        Me.pbConvertOption.TabIndex = 1
        Me.pbConvertOption.TabStop = False
        '
        'btnConvertCancel
        '
        Me.btnConvertCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnConvertCancel.Location = New System.Drawing.Point(257, 117)
        Me.btnConvertCancel.Name = "btnConvertCancel"
        Me.btnConvertCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnConvertCancel.TabIndex = 3
        Me.btnConvertCancel.Text = "Cancel"
        Me.btnConvertCancel.UseVisualStyleBackColor = True
        '
        'frmCompressOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnConvertCancel
        Me.ClientSize = New System.Drawing.Size(344, 152)
        Me.Controls.Add(Me.btnConvertCancel)
        Me.Controls.Add(Me.pbConvertOption)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompressOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Compressed Media Database Selector"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbConvertOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbConvertOption As System.Windows.Forms.PictureBox
    Friend WithEvents lblConvertOptionMain As System.Windows.Forms.Label
    Friend WithEvents btnConvertCancel As System.Windows.Forms.Button
    Friend WithEvents btnConvertAudio As System.Windows.Forms.Button
    Friend WithEvents btnConvertVideo As System.Windows.Forms.Button
    Friend WithEvents ToolTipConvertOption As System.Windows.Forms.ToolTip
    Friend WithEvents btnConvertOpenMan As System.Windows.Forms.Button
End Class
