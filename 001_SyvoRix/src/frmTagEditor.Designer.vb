<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTagEditor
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
        Me.lblTagEdFile = New System.Windows.Forms.Label()
        Me.lblTagEdFilePath = New System.Windows.Forms.Label()
        Me.lblTagEdTitle = New System.Windows.Forms.Label()
        Me.txtTagEdTitle = New System.Windows.Forms.TextBox()
        Me.lblTagEdArtist = New System.Windows.Forms.Label()
        Me.txtTagEdArtist = New System.Windows.Forms.TextBox()
        Me.lblTagEdAlbum = New System.Windows.Forms.Label()
        Me.txtTagEdAlbum = New System.Windows.Forms.TextBox()
        Me.lblTagEdAlbumArtist = New System.Windows.Forms.Label()
        Me.txtTagEdAlbumArtist = New System.Windows.Forms.TextBox()
        Me.lblTagEdGenre = New System.Windows.Forms.Label()
        Me.cbTagEdGenre = New System.Windows.Forms.ComboBox()
        Me.lblTagEdYear = New System.Windows.Forms.Label()
        Me.txtTagEdYear = New System.Windows.Forms.TextBox()
        Me.lblTagEdEra = New System.Windows.Forms.Label()
        Me.cbTagEdEra = New System.Windows.Forms.ComboBox()
        Me.lblTagEdComposer = New System.Windows.Forms.Label()
        Me.txtTagEdComposer = New System.Windows.Forms.TextBox()
        Me.lblTagEdCategory = New System.Windows.Forms.Label()
        Me.cbTagEdCategory = New System.Windows.Forms.ComboBox()
        Me.btnTagEdUpdate = New System.Windows.Forms.Button()
        Me.btnTagEdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTagEdFile
        '
        Me.lblTagEdFile.AutoSize = True
        Me.lblTagEdFile.Location = New System.Drawing.Point(12, 18)
        Me.lblTagEdFile.Name = "lblTagEdFile"
        Me.lblTagEdFile.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdFile.Text = "File:"
        '
        'lblTagEdFilePath
        '
        Me.lblTagEdFilePath.AutoEllipsis = True
        Me.lblTagEdFilePath.Location = New System.Drawing.Point(100, 18)
        Me.lblTagEdFilePath.Name = "lblTagEdFilePath"
        Me.lblTagEdFilePath.Size = New System.Drawing.Size(400, 13)
        '
        'lblTagEdTitle
        '
        Me.lblTagEdTitle.AutoSize = True
        Me.lblTagEdTitle.Location = New System.Drawing.Point(12, 46)
        Me.lblTagEdTitle.Name = "lblTagEdTitle"
        Me.lblTagEdTitle.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdTitle.Text = "Title:"
        '
        'txtTagEdTitle
        '
        Me.txtTagEdTitle.Location = New System.Drawing.Point(100, 43)
        Me.txtTagEdTitle.Name = "txtTagEdTitle"
        Me.txtTagEdTitle.Size = New System.Drawing.Size(400, 20)
        Me.txtTagEdTitle.TabIndex = 0
        '
        'lblTagEdArtist
        '
        Me.lblTagEdArtist.AutoSize = True
        Me.lblTagEdArtist.Location = New System.Drawing.Point(12, 74)
        Me.lblTagEdArtist.Name = "lblTagEdArtist"
        Me.lblTagEdArtist.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdArtist.Text = "Artist:"
        '
        'txtTagEdArtist
        '
        Me.txtTagEdArtist.Location = New System.Drawing.Point(100, 71)
        Me.txtTagEdArtist.Name = "txtTagEdArtist"
        Me.txtTagEdArtist.Size = New System.Drawing.Size(400, 20)
        Me.txtTagEdArtist.TabIndex = 1
        '
        'lblTagEdAlbum
        '
        Me.lblTagEdAlbum.AutoSize = True
        Me.lblTagEdAlbum.Location = New System.Drawing.Point(12, 102)
        Me.lblTagEdAlbum.Name = "lblTagEdAlbum"
        Me.lblTagEdAlbum.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdAlbum.Text = "Album:"
        '
        'txtTagEdAlbum
        '
        Me.txtTagEdAlbum.Location = New System.Drawing.Point(100, 99)
        Me.txtTagEdAlbum.Name = "txtTagEdAlbum"
        Me.txtTagEdAlbum.Size = New System.Drawing.Size(400, 20)
        Me.txtTagEdAlbum.TabIndex = 2
        '
        'lblTagEdAlbumArtist
        '
        Me.lblTagEdAlbumArtist.AutoSize = True
        Me.lblTagEdAlbumArtist.Location = New System.Drawing.Point(12, 130)
        Me.lblTagEdAlbumArtist.Name = "lblTagEdAlbumArtist"
        Me.lblTagEdAlbumArtist.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdAlbumArtist.Text = "Album artist:"
        '
        'txtTagEdAlbumArtist
        '
        Me.txtTagEdAlbumArtist.Location = New System.Drawing.Point(100, 127)
        Me.txtTagEdAlbumArtist.Name = "txtTagEdAlbumArtist"
        Me.txtTagEdAlbumArtist.Size = New System.Drawing.Size(400, 20)
        Me.txtTagEdAlbumArtist.TabIndex = 3
        '
        'lblTagEdGenre
        '
        Me.lblTagEdGenre.AutoSize = True
        Me.lblTagEdGenre.Location = New System.Drawing.Point(12, 158)
        Me.lblTagEdGenre.Name = "lblTagEdGenre"
        Me.lblTagEdGenre.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdGenre.Text = "Genre:"
        '
        'cbTagEdGenre
        '
        Me.cbTagEdGenre.FormattingEnabled = True
        Me.cbTagEdGenre.Location = New System.Drawing.Point(100, 155)
        Me.cbTagEdGenre.Name = "cbTagEdGenre"
        Me.cbTagEdGenre.Size = New System.Drawing.Size(400, 21)
        Me.cbTagEdGenre.TabIndex = 4
        '
        'lblTagEdYear
        '
        Me.lblTagEdYear.AutoSize = True
        Me.lblTagEdYear.Location = New System.Drawing.Point(12, 186)
        Me.lblTagEdYear.Name = "lblTagEdYear"
        Me.lblTagEdYear.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdYear.Text = "Release year:"
        '
        'txtTagEdYear
        '
        Me.txtTagEdYear.Location = New System.Drawing.Point(100, 183)
        Me.txtTagEdYear.Name = "txtTagEdYear"
        Me.txtTagEdYear.Size = New System.Drawing.Size(400, 20)
        Me.txtTagEdYear.TabIndex = 5
        '
        'lblTagEdEra
        '
        Me.lblTagEdEra.AutoSize = True
        Me.lblTagEdEra.Location = New System.Drawing.Point(12, 214)
        Me.lblTagEdEra.Name = "lblTagEdEra"
        Me.lblTagEdEra.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdEra.Text = "Era:"
        '
        'cbTagEdEra
        '
        Me.cbTagEdEra.FormattingEnabled = True
        Me.cbTagEdEra.Location = New System.Drawing.Point(100, 211)
        Me.cbTagEdEra.Name = "cbTagEdEra"
        Me.cbTagEdEra.Size = New System.Drawing.Size(400, 21)
        Me.cbTagEdEra.TabIndex = 6
        '
        'lblTagEdComposer
        '
        Me.lblTagEdComposer.AutoSize = True
        Me.lblTagEdComposer.Location = New System.Drawing.Point(12, 242)
        Me.lblTagEdComposer.Name = "lblTagEdComposer"
        Me.lblTagEdComposer.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdComposer.Text = "Composer:"
        '
        'txtTagEdComposer
        '
        Me.txtTagEdComposer.Location = New System.Drawing.Point(100, 239)
        Me.txtTagEdComposer.Name = "txtTagEdComposer"
        Me.txtTagEdComposer.Size = New System.Drawing.Size(400, 20)
        Me.txtTagEdComposer.TabIndex = 7
        '
        'lblTagEdCategory
        '
        Me.lblTagEdCategory.AutoSize = True
        Me.lblTagEdCategory.Location = New System.Drawing.Point(12, 270)
        Me.lblTagEdCategory.Name = "lblTagEdCategory"
        Me.lblTagEdCategory.Size = New System.Drawing.Size(70, 13)
        Me.lblTagEdCategory.Text = "Category:"
        '
        'cbTagEdCategory
        '
        Me.cbTagEdCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTagEdCategory.Location = New System.Drawing.Point(100, 267)
        Me.cbTagEdCategory.Name = "cbTagEdCategory"
        Me.cbTagEdCategory.Size = New System.Drawing.Size(400, 21)
        Me.cbTagEdCategory.Items.AddRange(New Object() {"MUSIC", "MOVIE", "CLIP"})
        Me.cbTagEdCategory.TabIndex = 8
        '
        'btnTagEdUpdate
        '
        Me.btnTagEdUpdate.Location = New System.Drawing.Point(344, 305)
        Me.btnTagEdUpdate.Name = "btnTagEdUpdate"
        Me.btnTagEdUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnTagEdUpdate.TabIndex = 9
        Me.btnTagEdUpdate.Text = "Update"
        Me.btnTagEdUpdate.UseVisualStyleBackColor = True
        '
        'btnTagEdClose
        '
        Me.btnTagEdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnTagEdClose.Location = New System.Drawing.Point(425, 305)
        Me.btnTagEdClose.Name = "btnTagEdClose"
        Me.btnTagEdClose.Size = New System.Drawing.Size(75, 23)
        Me.btnTagEdClose.TabIndex = 10
        Me.btnTagEdClose.Text = "Close"
        Me.btnTagEdClose.UseVisualStyleBackColor = True
        '
        'frmTagEditor
        '
        Me.AcceptButton = Me.btnTagEdUpdate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnTagEdClose
        Me.ClientSize = New System.Drawing.Size(514, 340)
        Me.Controls.Add(Me.btnTagEdClose)
        Me.Controls.Add(Me.btnTagEdUpdate)
        Me.Controls.Add(Me.cbTagEdCategory)
        Me.Controls.Add(Me.lblTagEdCategory)
        Me.Controls.Add(Me.txtTagEdComposer)
        Me.Controls.Add(Me.lblTagEdComposer)
        Me.Controls.Add(Me.cbTagEdEra)
        Me.Controls.Add(Me.lblTagEdEra)
        Me.Controls.Add(Me.txtTagEdYear)
        Me.Controls.Add(Me.lblTagEdYear)
        Me.Controls.Add(Me.cbTagEdGenre)
        Me.Controls.Add(Me.lblTagEdGenre)
        Me.Controls.Add(Me.txtTagEdAlbumArtist)
        Me.Controls.Add(Me.lblTagEdAlbumArtist)
        Me.Controls.Add(Me.txtTagEdAlbum)
        Me.Controls.Add(Me.lblTagEdAlbum)
        Me.Controls.Add(Me.txtTagEdArtist)
        Me.Controls.Add(Me.lblTagEdArtist)
        Me.Controls.Add(Me.txtTagEdTitle)
        Me.Controls.Add(Me.lblTagEdTitle)
        Me.Controls.Add(Me.lblTagEdFilePath)
        Me.Controls.Add(Me.lblTagEdFile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTagEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tag Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTagEdFile As System.Windows.Forms.Label
    Friend WithEvents lblTagEdFilePath As System.Windows.Forms.Label
    Friend WithEvents lblTagEdTitle As System.Windows.Forms.Label
    Friend WithEvents txtTagEdTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTagEdArtist As System.Windows.Forms.Label
    Friend WithEvents txtTagEdArtist As System.Windows.Forms.TextBox
    Friend WithEvents lblTagEdAlbum As System.Windows.Forms.Label
    Friend WithEvents txtTagEdAlbum As System.Windows.Forms.TextBox
    Friend WithEvents lblTagEdAlbumArtist As System.Windows.Forms.Label
    Friend WithEvents txtTagEdAlbumArtist As System.Windows.Forms.TextBox
    Friend WithEvents lblTagEdGenre As System.Windows.Forms.Label
    Friend WithEvents cbTagEdGenre As System.Windows.Forms.ComboBox
    Friend WithEvents lblTagEdYear As System.Windows.Forms.Label
    Friend WithEvents txtTagEdYear As System.Windows.Forms.TextBox
    Friend WithEvents lblTagEdEra As System.Windows.Forms.Label
    Friend WithEvents cbTagEdEra As System.Windows.Forms.ComboBox
    Friend WithEvents lblTagEdComposer As System.Windows.Forms.Label
    Friend WithEvents txtTagEdComposer As System.Windows.Forms.TextBox
    Friend WithEvents lblTagEdCategory As System.Windows.Forms.Label
    Friend WithEvents cbTagEdCategory As System.Windows.Forms.ComboBox
    Friend WithEvents btnTagEdUpdate As System.Windows.Forms.Button
    Friend WithEvents btnTagEdClose As System.Windows.Forms.Button
End Class
