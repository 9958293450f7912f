<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWishlistOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWishlistOption))
        Me.lblWLOptionsHead = New System.Windows.Forms.Label()
        Me.optbtnWLDBSelAudio = New System.Windows.Forms.RadioButton()
        Me.optbtnWLDBSelVideo = New System.Windows.Forms.RadioButton()
        Me.btnWishlistDSOK = New System.Windows.Forms.Button()
        Me.btnWishlistDSCancel = New System.Windows.Forms.Button()
        Me.optbtnWLDBSelAll = New System.Windows.Forms.RadioButton()
        Me.optbtnWLDBSelChoose = New System.Windows.Forms.RadioButton()
        Me.cbWishlistDBSelChoose = New System.Windows.Forms.ComboBox()
        Me.pnlWishlistDBSelector = New System.Windows.Forms.Panel()
        Me.pbWishlistOptionMain = New System.Windows.Forms.PictureBox()
        Me.pnlWishlistDBSelector.SuspendLayout()
        CType(Me.pbWishlistOptionMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblWLOptionsHead
        '
        Me.lblWLOptionsHead.AutoSize = True
        Me.lblWLOptionsHead.BackColor = System.Drawing.Color.Silver
        Me.lblWLOptionsHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWLOptionsHead.Location = New System.Drawing.Point(85, 5)
        Me.lblWLOptionsHead.Name = "lblWLOptionsHead"
        Me.lblWLOptionsHead.Size = New System.Drawing.Size(190, 20)
        Me.lblWLOptionsHead.TabIndex = 0
        Me.lblWLOptionsHead.Text = "Select a wishlist category:"
        '
        'optbtnWLDBSelAudio
        '
        Me.optbtnWLDBSelAudio.AutoSize = True
        Me.optbtnWLDBSelAudio.BackColor = System.Drawing.Color.Silver
        Me.optbtnWLDBSelAudio.Location = New System.Drawing.Point(250, 40)
        Me.optbtnWLDBSelAudio.Name = "optbtnWLDBSelAudio"
        Me.optbtnWLDBSelAudio.Size = New System.Drawing.Size(52, 17)
        Me.optbtnWLDBSelAudio.TabIndex = 3
        Me.optbtnWLDBSelAudio.TabStop = True
        Me.optbtnWLDBSelAudio.Text = "Audio"
        Me.optbtnWLDBSelAudio.UseVisualStyleBackColor = False
        '
        'optbtnWLDBSelVideo
        '
        Me.optbtnWLDBSelVideo.AutoSize = True
        Me.optbtnWLDBSelVideo.BackColor = System.Drawing.Color.Silver
        Me.optbtnWLDBSelVideo.Location = New System.Drawing.Point(250, 65)
        Me.optbtnWLDBSelVideo.Name = "optbtnWLDBSelVideo"
        Me.optbtnWLDBSelVideo.Size = New System.Drawing.Size(52, 17)
        Me.optbtnWLDBSelVideo.TabIndex = 4
        Me.optbtnWLDBSelVideo.TabStop = True
        Me.optbtnWLDBSelVideo.Text = "Video"
        Me.optbtnWLDBSelVideo.UseVisualStyleBackColor = False
        '
        'btnWishlistDSOK
        '
        Me.btnWishlistDSOK.Location = New System.Drawing.Point(226, 157)
        Me.btnWishlistDSOK.Name = "btnWishlistDSOK"
        Me.btnWishlistDSOK.Size = New System.Drawing.Size(75, 23)
        Me.btnWishlistDSOK.TabIndex = 0
        Me.btnWishlistDSOK.Text = "OK"
        Me.btnWishlistDSOK.UseVisualStyleBackColor = True
        '
        'btnWishlistDSCancel
        '
        Me.btnWishlistDSCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnWishlistDSCancel.Location = New System.Drawing.Point(307, 157)
        Me.btnWishlistDSCancel.Name = "btnWishlistDSCancel"
        Me.btnWishlistDSCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnWishlistDSCancel.TabIndex = 1
        Me.btnWishlistDSCancel.Text = "Cancel"
        Me.btnWishlistDSCancel.UseVisualStyleBackColor = True
        '
        'optbtnWLDBSelAll
        '
        Me.optbtnWLDBSelAll.AutoSize = True
        Me.optbtnWLDBSelAll.BackColor = System.Drawing.Color.Silver
        Me.optbtnWLDBSelAll.Location = New System.Drawing.Point(110, 40)
        Me.optbtnWLDBSelAll.Name = "optbtnWLDBSelAll"
        Me.optbtnWLDBSelAll.Size = New System.Drawing.Size(74, 17)
        Me.optbtnWLDBSelAll.TabIndex = 0
        Me.optbtnWLDBSelAll.TabStop = True
        Me.optbtnWLDBSelAll.Text = "All records"
        Me.optbtnWLDBSelAll.UseVisualStyleBackColor = False
        '
        'optbtnWLDBSelChoose
        '
        Me.optbtnWLDBSelChoose.AutoSize = True
        Me.optbtnWLDBSelChoose.BackColor = System.Drawing.Color.Silver
        Me.optbtnWLDBSelChoose.Location = New System.Drawing.Point(110, 65)
        Me.optbtnWLDBSelChoose.Name = "optbtnWLDBSelChoose"
        Me.optbtnWLDBSelChoose.Size = New System.Drawing.Size(91, 17)
        Me.optbtnWLDBSelChoose.TabIndex = 1
        Me.optbtnWLDBSelChoose.TabStop = True
        Me.optbtnWLDBSelChoose.Text = "Select wishlist"
        Me.optbtnWLDBSelChoose.UseVisualStyleBackColor = False
        '
        'cbWishlistDBSelChoose
        '
        Me.cbWishlistDBSelChoose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbWishlistDBSelChoose.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbWishlistDBSelChoose.FormattingEnabled = True
        Me.cbWishlistDBSelChoose.Location = New System.Drawing.Point(110, 105)
        Me.cbWishlistDBSelChoose.Name = "cbWishlistDBSelChoose"
        Me.cbWishlistDBSelChoose.Size = New System.Drawing.Size(250, 21)
        Me.cbWishlistDBSelChoose.Sorted = True
        Me.cbWishlistDBSelChoose.TabIndex = 2
        '
        'pnlWishlistDBSelector
        '
        Me.pnlWishlistDBSelector.BackColor = System.Drawing.Color.Silver
        Me.pnlWishlistDBSelector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWishlistDBSelector.Controls.Add(Me.optbtnWLDBSelAll)
        Me.pnlWishlistDBSelector.Controls.Add(Me.pbWishlistOptionMain)
        Me.pnlWishlistDBSelector.Controls.Add(Me.cbWishlistDBSelChoose)
        Me.pnlWishlistDBSelector.Controls.Add(Me.optbtnWLDBSelChoose)
        Me.pnlWishlistDBSelector.Controls.Add(Me.optbtnWLDBSelAudio)
        Me.pnlWishlistDBSelector.Controls.Add(Me.optbtnWLDBSelVideo)
        Me.pnlWishlistDBSelector.Location = New System.Drawing.Point(-3, -2)
        Me.pnlWishlistDBSelector.Name = "pnlWishlistDBSelector"
        Me.pnlWishlistDBSelector.Size = New System.Drawing.Size(400, 150)
        Me.pnlWishlistDBSelector.TabIndex = 0
        '
        'pbWishlistOptionMain
        '
        Me.pbWishlistOptionMain.BackColor = System.Drawing.Color.Transparent
        Me.pbWishlistOptionMain.BackgroundImage = My.Resources.Resources.wishlist_72
        Me.pbWishlistOptionMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbWishlistOptionMain.Location = New System.Drawing.Point(5, 5)
        Me.pbWishlistOptionMain.Name = "pbWishlistOptionMain"
        Me.pbWishlistOptionMain.Size = New System.Drawing.Size(80, 80)
        Me.pbWishlistOptionMain.TabIndex = 6
        Me.pbWishlistOptionMain.TabStop = False
        '
        'frmWishlistOption
        '
        Me.AcceptButton = Me.btnWishlistDSOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnWishlistDSCancel
        Me.ClientSize = New System.Drawing.Size(394, 192)
        Me.Controls.Add(Me.btnWishlistDSCancel)
        Me.Controls.Add(Me.btnWishlistDSOK)
        Me.Controls.Add(Me.lblWLOptionsHead)
        Me.Controls.Add(Me.pnlWishlistDBSelector)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWishlistOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wishlist Database Selector"
        Me.pnlWishlistDBSelector.ResumeLayout(False)
        Me.pnlWishlistDBSelector.PerformLayout()
        CType(Me.pbWishlistOptionMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWLOptionsHead As System.Windows.Forms.Label
    Friend WithEvents optbtnWLDBSelAudio As System.Windows.Forms.RadioButton
    Friend WithEvents optbtnWLDBSelVideo As System.Windows.Forms.RadioButton
    Friend WithEvents btnWishlistDSOK As System.Windows.Forms.Button
    Friend WithEvents btnWishlistDSCancel As System.Windows.Forms.Button
    Friend WithEvents optbtnWLDBSelAll As System.Windows.Forms.RadioButton
    Friend WithEvents optbtnWLDBSelChoose As System.Windows.Forms.RadioButton
    Friend WithEvents cbWishlistDBSelChoose As System.Windows.Forms.ComboBox
    Friend WithEvents pnlWishlistDBSelector As System.Windows.Forms.Panel
    Friend WithEvents pbWishlistOptionMain As System.Windows.Forms.PictureBox
End Class
