<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilmReview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFilmReview))
        Me.pbReviewIcon = New System.Windows.Forms.PictureBox()
        Me.lblReviewHeading = New System.Windows.Forms.Label()
        Me.pnlReview = New System.Windows.Forms.Panel()
        Me.btnReviewCancel = New System.Windows.Forms.Button()
        Me.btnReviewSave = New System.Windows.Forms.Button()
        Me.btnReviewReset = New System.Windows.Forms.Button()
        Me.pbReviewStar5 = New System.Windows.Forms.PictureBox()
        Me.pbReviewStar4 = New System.Windows.Forms.PictureBox()
        Me.pbReviewStar3 = New System.Windows.Forms.PictureBox()
        Me.txtReviewWrite = New System.Windows.Forms.TextBox()
        Me.pbReviewStar2 = New System.Windows.Forms.PictureBox()
        Me.pbReviewStar1 = New System.Windows.Forms.PictureBox()
        Me.lblReviewSelect = New System.Windows.Forms.Label()
        Me.lblReviewWrite = New System.Windows.Forms.Label()
        Me.lblReviewFilmName = New System.Windows.Forms.Label()
        Me.lblReviewName = New System.Windows.Forms.Label()
        Me.listReviewSummary = New System.Windows.Forms.ListBox()
        Me.lblReviewStars = New System.Windows.Forms.Label()
        CType(Me.pbReviewIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReview.SuspendLayout()
        CType(Me.pbReviewStar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbReviewStar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbReviewStar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbReviewStar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbReviewStar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbReviewIcon
        '
        Me.pbReviewIcon.BackgroundImage = My.Resources.Resources.Film_review_48
        Me.pbReviewIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbReviewIcon.Location = New System.Drawing.Point(0, 0)
        Me.pbReviewIcon.Name = "pbReviewIcon"
        Me.pbReviewIcon.Size = New System.Drawing.Size(60, 60)
        Me.pbReviewIcon.TabIndex = 2
        Me.pbReviewIcon.TabStop = False
        '
        'lblReviewHeading
        '
        Me.lblReviewHeading.BackColor = System.Drawing.Color.Gray
        Me.lblReviewHeading.Font = New System.Drawing.Font("Segoe UI Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReviewHeading.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblReviewHeading.Location = New System.Drawing.Point(60, 5)
        Me.lblReviewHeading.Name = "lblReviewHeading"
        Me.lblReviewHeading.Size = New System.Drawing.Size(300, 50)
        Me.lblReviewHeading.TabIndex = 3
        Me.lblReviewHeading.Text = "Film Review"
        Me.lblReviewHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlReview
        '
        Me.pnlReview.BackColor = System.Drawing.Color.Gray
        Me.pnlReview.Controls.Add(Me.pbReviewIcon)
        Me.pnlReview.Location = New System.Drawing.Point(0, 0)
        Me.pnlReview.Name = "pnlReview"
        Me.pnlReview.Size = New System.Drawing.Size(374, 65)
        Me.pnlReview.TabIndex = 7
        '
        'btnReviewCancel
        '
        Me.btnReviewCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnReviewCancel.Location = New System.Drawing.Point(287, 307)
        Me.btnReviewCancel.Name = "btnReviewCancel"
        Me.btnReviewCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnReviewCancel.TabIndex = 8
        Me.btnReviewCancel.Text = "Cancel"
        Me.btnReviewCancel.UseVisualStyleBackColor = True
        '
        'btnReviewSave
        '
        Me.btnReviewSave.Location = New System.Drawing.Point(206, 307)
        Me.btnReviewSave.Name = "btnReviewSave"
        Me.btnReviewSave.Size = New System.Drawing.Size(75, 23)
        Me.btnReviewSave.TabIndex = 9
        Me.btnReviewSave.Text = "Save"
        Me.btnReviewSave.UseVisualStyleBackColor = True
        '
        'btnReviewReset
        '
        Me.btnReviewReset.Location = New System.Drawing.Point(12, 307)
        Me.btnReviewReset.Name = "btnReviewReset"
        Me.btnReviewReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReviewReset.TabIndex = 10
        Me.btnReviewReset.Text = "Reset"
        Me.btnReviewReset.UseVisualStyleBackColor = True
        '
        'pbReviewStar5
        '
        Me.pbReviewStar5.BackgroundImage = My.Resources.Resources.Star_off_24
        Me.pbReviewStar5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbReviewStar5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbReviewStar5.Location = New System.Drawing.Point(270, 205)
        Me.pbReviewStar5.Name = "pbReviewStar5"
        Me.pbReviewStar5.Size = New System.Drawing.Size(30, 30)
        Me.pbReviewStar5.TabIndex = 18
        Me.pbReviewStar5.TabStop = False
        '
        'pbReviewStar4
        '
        Me.pbReviewStar4.BackgroundImage = My.Resources.Resources.Star_off_24
        Me.pbReviewStar4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbReviewStar4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbReviewStar4.Location = New System.Drawing.Point(240, 205)
        Me.pbReviewStar4.Name = "pbReviewStar4"
        Me.pbReviewStar4.Size = New System.Drawing.Size(30, 30)
        Me.pbReviewStar4.TabIndex = 16
        Me.pbReviewStar4.TabStop = False
        '
        'pbReviewStar3
        '
        Me.pbReviewStar3.BackgroundImage = My.Resources.Resources.Star_off_24
        Me.pbReviewStar3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbReviewStar3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbReviewStar3.Location = New System.Drawing.Point(210, 205)
        Me.pbReviewStar3.Name = "pbReviewStar3"
        Me.pbReviewStar3.Size = New System.Drawing.Size(30, 30)
        Me.pbReviewStar3.TabIndex = 17
        Me.pbReviewStar3.TabStop = False
        '
        'txtReviewWrite
        '
        Me.txtReviewWrite.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtReviewWrite.Location = New System.Drawing.Point(10, 140)
        Me.txtReviewWrite.Multiline = True
        Me.txtReviewWrite.Name = "txtReviewWrite"
        Me.txtReviewWrite.Size = New System.Drawing.Size(355, 35)
        Me.txtReviewWrite.TabIndex = 11
        '
        'pbReviewStar2
        '
        Me.pbReviewStar2.BackgroundImage = My.Resources.Resources.Star_off_24
        Me.pbReviewStar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbReviewStar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbReviewStar2.Location = New System.Drawing.Point(180, 205)
        Me.pbReviewStar2.Name = "pbReviewStar2"
        Me.pbReviewStar2.Size = New System.Drawing.Size(30, 30)
        Me.pbReviewStar2.TabIndex = 14
        Me.pbReviewStar2.TabStop = False
        '
        'pbReviewStar1
        '
        Me.pbReviewStar1.BackgroundImage = My.Resources.Resources.Star_off_24
        Me.pbReviewStar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbReviewStar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbReviewStar1.Location = New System.Drawing.Point(150, 205)
        Me.pbReviewStar1.Name = "pbReviewStar1"
        Me.pbReviewStar1.Size = New System.Drawing.Size(30, 30)
        Me.pbReviewStar1.TabIndex = 15
        Me.pbReviewStar1.TabStop = False
        '
        'lblReviewSelect
        '
        Me.lblReviewSelect.AutoSize = True
        Me.lblReviewSelect.Location = New System.Drawing.Point(10, 185)
        Me.lblReviewSelect.Name = "lblReviewSelect"
        Me.lblReviewSelect.Size = New System.Drawing.Size(58, 13)
        Me.lblReviewSelect.TabIndex = 13
        Me.lblReviewSelect.Text = "Sub-rating:"
        '
        'lblReviewWrite
        '
        Me.lblReviewWrite.AutoSize = True
        Me.lblReviewWrite.Location = New System.Drawing.Point(10, 120)
        Me.lblReviewWrite.Name = "lblReviewWrite"
        Me.lblReviewWrite.Size = New System.Drawing.Size(104, 13)
        Me.lblReviewWrite.TabIndex = 12
        Me.lblReviewWrite.Text = "Write a short review:"
        '
        'lblReviewFilmName
        '
        Me.lblReviewFilmName.AutoSize = True
        Me.lblReviewFilmName.Location = New System.Drawing.Point(10, 70)
        Me.lblReviewFilmName.Name = "lblReviewFilmName"
        Me.lblReviewFilmName.Size = New System.Drawing.Size(57, 13)
        Me.lblReviewFilmName.TabIndex = 20
        Me.lblReviewFilmName.Text = "Film name:"
        '
        'lblReviewName
        '
        Me.lblReviewName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReviewName.Location = New System.Drawing.Point(10, 90)
        Me.lblReviewName.Name = "lblReviewName"
        Me.lblReviewName.Size = New System.Drawing.Size(355, 23)
        Me.lblReviewName.TabIndex = 21
        Me.lblReviewName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'listReviewSummary
        '
        Me.listReviewSummary.ForeColor = System.Drawing.Color.MediumBlue
        Me.listReviewSummary.FormattingEnabled = True
        Me.listReviewSummary.Items.AddRange(New Object() {"Drugs", "Language", "Nudity", "Prejudice", "Sex", "Violence"})
        Me.listReviewSummary.Location = New System.Drawing.Point(10, 205)
        Me.listReviewSummary.Name = "listReviewSummary"
        Me.listReviewSummary.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.listReviewSummary.Size = New System.Drawing.Size(120, 82)
        Me.listReviewSummary.TabIndex = 22
        '
        'lblReviewStars
        '
        Me.lblReviewStars.AutoSize = True
        Me.lblReviewStars.Location = New System.Drawing.Point(150, 185)
        Me.lblReviewStars.Name = "lblReviewStars"
        Me.lblReviewStars.Size = New System.Drawing.Size(58, 13)
        Me.lblReviewStars.TabIndex = 23
        Me.lblReviewStars.Text = "Star rating:"
        '
        'frmFilmReview
        '
        Me.AcceptButton = Me.btnReviewSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnReviewCancel
        Me.ClientSize = New System.Drawing.Size(374, 342)
        Me.Controls.Add(Me.lblReviewStars)
        Me.Controls.Add(Me.listReviewSummary)
        Me.Controls.Add(Me.lblReviewName)
        Me.Controls.Add(Me.lblReviewFilmName)
        Me.Controls.Add(Me.pbReviewStar5)
        Me.Controls.Add(Me.pbReviewStar4)
        Me.Controls.Add(Me.pbReviewStar3)
        Me.Controls.Add(Me.txtReviewWrite)
        Me.Controls.Add(Me.pbReviewStar2)
        Me.Controls.Add(Me.pbReviewStar1)
        Me.Controls.Add(Me.lblReviewSelect)
        Me.Controls.Add(Me.lblReviewWrite)
        Me.Controls.Add(Me.btnReviewReset)
        Me.Controls.Add(Me.btnReviewSave)
        Me.Controls.Add(Me.btnReviewCancel)
        Me.Controls.Add(Me.lblReviewHeading)
        Me.Controls.Add(Me.pnlReview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFilmReview"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        CType(Me.pbReviewIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReview.ResumeLayout(False)
        CType(Me.pbReviewStar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbReviewStar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbReviewStar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbReviewStar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbReviewStar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbReviewIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblReviewHeading As System.Windows.Forms.Label
    Friend WithEvents pnlReview As System.Windows.Forms.Panel
    Friend WithEvents btnReviewCancel As System.Windows.Forms.Button
    Friend WithEvents btnReviewSave As System.Windows.Forms.Button
    Friend WithEvents btnReviewReset As System.Windows.Forms.Button
    Friend WithEvents pbReviewStar5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbReviewStar4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbReviewStar3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtReviewWrite As System.Windows.Forms.TextBox
    Friend WithEvents pbReviewStar2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbReviewStar1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReviewSelect As System.Windows.Forms.Label
    Friend WithEvents lblReviewWrite As System.Windows.Forms.Label
    Friend WithEvents lblReviewFilmName As System.Windows.Forms.Label
    Friend WithEvents lblReviewName As System.Windows.Forms.Label
    Friend WithEvents listReviewSummary As System.Windows.Forms.ListBox
    Friend WithEvents lblReviewStars As System.Windows.Forms.Label
End Class
