<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreenMain
    Inherits Form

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
        Me.Version = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.lblStartup = New System.Windows.Forms.Label()
        Me.pbMainSplashTrademark = New System.Windows.Forms.PictureBox()
        Me.lblSplashMainAppName = New System.Windows.Forms.Label()
        Me.lblAction = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.pbMainSplashTrademark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.DimGray
        Me.Version.Location = New System.Drawing.Point(85, 210)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(300, 23)
        Me.Version.TabIndex = 2
        Me.Version.Text = "Version {0}.{1}.{2}.{3}"
        Me.Version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.ForeColor = System.Drawing.Color.DimGray
        Me.Copyright.Location = New System.Drawing.Point(85, 230)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(300, 23)
        Me.Copyright.TabIndex = 3
        Me.Copyright.Text = "Copyright"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStartup
        '
        Me.lblStartup.BackColor = System.Drawing.Color.Transparent
        Me.lblStartup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartup.ForeColor = System.Drawing.Color.Black
        Me.lblStartup.Location = New System.Drawing.Point(30, 190)
        Me.lblStartup.Name = "lblStartup"
        Me.lblStartup.Size = New System.Drawing.Size(440, 23)
        Me.lblStartup.TabIndex = 5
        Me.lblStartup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbMainSplashTrademark
        '
        Me.pbMainSplashTrademark.BackColor = System.Drawing.Color.White
        Me.pbMainSplashTrademark.BackgroundImage = My.Resources.Resources.Rendaro_logo_transp_back_about__alt_
        Me.pbMainSplashTrademark.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbMainSplashTrademark.Location = New System.Drawing.Point(223, 25)
        Me.pbMainSplashTrademark.Name = "pbMainSplashTrademark"
        Me.pbMainSplashTrademark.Size = New System.Drawing.Size(55, 55)
        Me.pbMainSplashTrademark.TabIndex = 8
        Me.pbMainSplashTrademark.TabStop = False
        '
        'lblSplashMainAppName
        '
        Me.lblSplashMainAppName.BackColor = System.Drawing.Color.White
        Me.lblSplashMainAppName.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplashMainAppName.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblSplashMainAppName.Image = My.Resources.Resources.medman_logo_name_large
        Me.lblSplashMainAppName.Location = New System.Drawing.Point(30, 75)
        Me.lblSplashMainAppName.Name = "lblSplashMainAppName"
        Me.lblSplashMainAppName.Size = New System.Drawing.Size(440, 90)
        Me.lblSplashMainAppName.TabIndex = 7
        Me.lblSplashMainAppName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAction
        '
        Me.lblAction.BackColor = System.Drawing.Color.Transparent
        Me.lblAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction.ForeColor = System.Drawing.Color.Black
        Me.lblAction.Location = New System.Drawing.Point(30, 170)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(440, 23)
        Me.lblAction.TabIndex = 9
        Me.lblAction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.Controls.Add(Me.Version)
        Me.Panel1.Controls.Add(Me.Copyright)
        Me.Panel1.Location = New System.Drawing.Point(14, 15)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(470, 265)
        Me.Panel1.TabIndex = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.Zalrorel_128x64
        Me.PictureBox1.Location = New System.Drawing.Point(185, 285)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 65)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'SplashScreenMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.amm_splash_back
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(500, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbMainSplashTrademark)
        Me.Controls.Add(Me.lblSplashMainAppName)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblAction)
        Me.Controls.Add(Me.lblStartup)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreenMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pbMainSplashTrademark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents lblStartup As System.Windows.Forms.Label
    Friend WithEvents pbMainSplashTrademark As System.Windows.Forms.PictureBox
    Friend WithEvents lblSplashMainAppName As System.Windows.Forms.Label
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As PictureBox
End Class
