<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWait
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWait))
        Me.lblWaitMessage = New System.Windows.Forms.Label()
        Me.btnWaitClose = New System.Windows.Forms.Button()
        Me.pbWaitIcon = New System.Windows.Forms.PictureBox()
        Me.progbarWait = New System.Windows.Forms.ProgressBar()
        Me.lblWaitProgress = New System.Windows.Forms.Label()
        Me.pnlWait = New System.Windows.Forms.Panel()
        CType(Me.pbWaitIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblWaitMessage
        '
        Me.lblWaitMessage.BackColor = System.Drawing.Color.Silver
        Me.lblWaitMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaitMessage.Location = New System.Drawing.Point(85, 5)
        Me.lblWaitMessage.Name = "lblWaitMessage"
        Me.lblWaitMessage.Size = New System.Drawing.Size(305, 80)
        Me.lblWaitMessage.TabIndex = 0
        Me.lblWaitMessage.Text = "Data is being exported to a file format.  This may take a while depending on the " & _
    "amount of data being exported, and the speed of your system."
        '
        'btnWaitClose
        '
        Me.btnWaitClose.Enabled = False
        Me.btnWaitClose.Location = New System.Drawing.Point(317, 177)
        Me.btnWaitClose.Name = "btnWaitClose"
        Me.btnWaitClose.Size = New System.Drawing.Size(75, 23)
        Me.btnWaitClose.TabIndex = 2
        Me.btnWaitClose.Text = "Close"
        Me.btnWaitClose.UseVisualStyleBackColor = True
        '
        'pbWaitIcon
        '
        Me.pbWaitIcon.BackColor = System.Drawing.Color.Silver
        Me.pbWaitIcon.BackgroundImage = My.Resources.Export_wait_72
        Me.pbWaitIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbWaitIcon.Location = New System.Drawing.Point(5, 5)
        Me.pbWaitIcon.Name = "pbWaitIcon"
        Me.pbWaitIcon.Size = New System.Drawing.Size(80, 80)
        Me.pbWaitIcon.TabIndex = 3
        Me.pbWaitIcon.TabStop = False
        '
        'progbarWait
        '
        Me.progbarWait.Location = New System.Drawing.Point(22, 145)
        Me.progbarWait.Name = "progbarWait"
        Me.progbarWait.Size = New System.Drawing.Size(360, 15)
        Me.progbarWait.TabIndex = 4
        '
        'lblWaitProgress
        '
        Me.lblWaitProgress.BackColor = System.Drawing.Color.Silver
        Me.lblWaitProgress.Location = New System.Drawing.Point(22, 95)
        Me.lblWaitProgress.Name = "lblWaitProgress"
        Me.lblWaitProgress.Size = New System.Drawing.Size(360, 45)
        Me.lblWaitProgress.TabIndex = 5
        '
        'pnlWait
        '
        Me.pnlWait.BackColor = System.Drawing.Color.Silver
        Me.pnlWait.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWait.Location = New System.Drawing.Point(-3, -1)
        Me.pnlWait.Name = "pnlWait"
        Me.pnlWait.Size = New System.Drawing.Size(410, 170)
        Me.pnlWait.TabIndex = 6
        '
        'frmWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(404, 212)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWaitClose)
        Me.Controls.Add(Me.pbWaitIcon)
        Me.Controls.Add(Me.lblWaitMessage)
        Me.Controls.Add(Me.progbarWait)
        Me.Controls.Add(Me.lblWaitProgress)
        Me.Controls.Add(Me.pnlWait)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWait"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export in progress"
        CType(Me.pbWaitIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblWaitMessage As System.Windows.Forms.Label
    Friend WithEvents btnWaitClose As System.Windows.Forms.Button
    Friend WithEvents pbWaitIcon As System.Windows.Forms.PictureBox
    Friend WithEvents progbarWait As System.Windows.Forms.ProgressBar
    Friend WithEvents lblWaitProgress As System.Windows.Forms.Label
    Friend WithEvents pnlWait As System.Windows.Forms.Panel
End Class
