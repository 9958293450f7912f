<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdates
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdates))
      Me.pbUpdates = New System.Windows.Forms.PictureBox()
      Me.lblUpdatesHeading = New System.Windows.Forms.Label()
      Me.FolderBrowserDialogUpdates = New System.Windows.Forms.FolderBrowserDialog()
      Me.btnUpdateDownload = New System.Windows.Forms.Button()
      Me.btnUpdateCancel = New System.Windows.Forms.Button()
      Me.Panel1 = New System.Windows.Forms.Panel()
      Me.lblUpdatesData = New System.Windows.Forms.Label()
      Me.lblUpdateProgress = New System.Windows.Forms.Label()
      Me.pbarUpdate = New System.Windows.Forms.ProgressBar()
      Me.btnUpdateDetails = New System.Windows.Forms.Button()
      Me.WebBrowserUpdate = New System.Windows.Forms.WebBrowser()
      CType(Me.pbUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.Panel1.SuspendLayout()
      Me.SuspendLayout()
      '
      'pbUpdates
      '
      Me.pbUpdates.BackColor = System.Drawing.Color.Silver
      Me.pbUpdates.BackgroundImage = My.Resources.Resources.app_download_72
      Me.pbUpdates.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
      Me.pbUpdates.Location = New System.Drawing.Point(5, 5)
      Me.pbUpdates.Name = "pbUpdates"
      Me.pbUpdates.Size = New System.Drawing.Size(80, 80)
      Me.pbUpdates.TabIndex = 0
      Me.pbUpdates.TabStop = False
      '
      'lblUpdatesHeading
      '
      Me.lblUpdatesHeading.AutoSize = True
      Me.lblUpdatesHeading.BackColor = System.Drawing.Color.Silver
      Me.lblUpdatesHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblUpdatesHeading.Location = New System.Drawing.Point(85, 5)
      Me.lblUpdatesHeading.Name = "lblUpdatesHeading"
      Me.lblUpdatesHeading.Size = New System.Drawing.Size(150, 18)
      Me.lblUpdatesHeading.TabIndex = 1
      Me.lblUpdatesHeading.Text = "New version available"
      '
      'btnUpdateDownload
      '
      Me.btnUpdateDownload.Location = New System.Drawing.Point(120, 55)
      Me.btnUpdateDownload.Name = "btnUpdateDownload"
      Me.btnUpdateDownload.Size = New System.Drawing.Size(150, 35)
      Me.btnUpdateDownload.TabIndex = 2
      Me.btnUpdateDownload.Text = "Download update"
      Me.btnUpdateDownload.UseVisualStyleBackColor = True
      '
      'btnUpdateCancel
      '
      Me.btnUpdateCancel.Location = New System.Drawing.Point(257, 147)
      Me.btnUpdateCancel.Name = "btnUpdateCancel"
      Me.btnUpdateCancel.Size = New System.Drawing.Size(75, 23)
      Me.btnUpdateCancel.TabIndex = 4
      Me.btnUpdateCancel.Text = "Cancel"
      Me.btnUpdateCancel.UseVisualStyleBackColor = True
      '
      'Panel1
      '
      Me.Panel1.BackColor = System.Drawing.Color.Silver
      Me.Panel1.Controls.Add(Me.lblUpdatesData)
      Me.Panel1.Controls.Add(Me.lblUpdateProgress)
      Me.Panel1.Controls.Add(Me.pbarUpdate)
      Me.Panel1.Controls.Add(Me.btnUpdateDownload)
      Me.Panel1.Location = New System.Drawing.Point(-3, -2)
      Me.Panel1.Name = "Panel1"
      Me.Panel1.Size = New System.Drawing.Size(350, 140)
      Me.Panel1.TabIndex = 5
      '
      'lblUpdatesData
      '
      Me.lblUpdatesData.AutoSize = True
      Me.lblUpdatesData.Location = New System.Drawing.Point(90, 30)
      Me.lblUpdatesData.Name = "lblUpdatesData"
      Me.lblUpdatesData.Size = New System.Drawing.Size(30, 13)
      Me.lblUpdatesData.TabIndex = 8
      Me.lblUpdatesData.Text = "Data"
      '
      'lblUpdateProgress
      '
      Me.lblUpdateProgress.AutoSize = True
      Me.lblUpdateProgress.Location = New System.Drawing.Point(15, 100)
      Me.lblUpdateProgress.Name = "lblUpdateProgress"
      Me.lblUpdateProgress.Size = New System.Drawing.Size(0, 13)
      Me.lblUpdateProgress.TabIndex = 7
      '
      'pbarUpdate
      '
      Me.pbarUpdate.Location = New System.Drawing.Point(15, 120)
      Me.pbarUpdate.Name = "pbarUpdate"
      Me.pbarUpdate.Size = New System.Drawing.Size(320, 10)
      Me.pbarUpdate.TabIndex = 6
      Me.pbarUpdate.Visible = False
      '
      'btnUpdateDetails
      '
      Me.btnUpdateDetails.Location = New System.Drawing.Point(12, 147)
      Me.btnUpdateDetails.Name = "btnUpdateDetails"
      Me.btnUpdateDetails.Size = New System.Drawing.Size(100, 23)
      Me.btnUpdateDetails.TabIndex = 6
      Me.btnUpdateDetails.Text = "Show details"
      Me.btnUpdateDetails.UseVisualStyleBackColor = True
      '
      'WebBrowserUpdate
      '
      Me.WebBrowserUpdate.Location = New System.Drawing.Point(7, 185)
      Me.WebBrowserUpdate.MinimumSize = New System.Drawing.Size(20, 20)
      Me.WebBrowserUpdate.Name = "WebBrowserUpdate"
      Me.WebBrowserUpdate.Size = New System.Drawing.Size(330, 170)
      Me.WebBrowserUpdate.TabIndex = 7
      '
      'frmUpdates
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.DarkGray
      Me.ClientSize = New System.Drawing.Size(344, 177)
      Me.Controls.Add(Me.WebBrowserUpdate)
      Me.Controls.Add(Me.btnUpdateDetails)
      Me.Controls.Add(Me.btnUpdateCancel)
      Me.Controls.Add(Me.lblUpdatesHeading)
      Me.Controls.Add(Me.pbUpdates)
      Me.Controls.Add(Me.Panel1)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmUpdates"
      Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Update"
      CType(Me.pbUpdates, System.ComponentModel.ISupportInitialize).EndInit()
      Me.Panel1.ResumeLayout(False)
      Me.Panel1.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents pbUpdates As System.Windows.Forms.PictureBox
   Friend WithEvents lblUpdatesHeading As System.Windows.Forms.Label
   Friend WithEvents FolderBrowserDialogUpdates As System.Windows.Forms.FolderBrowserDialog
   Friend WithEvents btnUpdateDownload As System.Windows.Forms.Button
   Friend WithEvents btnUpdateCancel As System.Windows.Forms.Button
   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents pbarUpdate As System.Windows.Forms.ProgressBar
   Friend WithEvents lblUpdateProgress As System.Windows.Forms.Label
   Friend WithEvents lblUpdatesData As System.Windows.Forms.Label
   Friend WithEvents btnUpdateDetails As System.Windows.Forms.Button
   Friend WithEvents WebBrowserUpdate As System.Windows.Forms.WebBrowser
End Class
