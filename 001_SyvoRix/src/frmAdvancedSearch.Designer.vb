<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvancedSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdvancedSearch))
        Me.pnlAdvSearch = New System.Windows.Forms.Panel()
        Me.radbtnAdvSearchRating = New System.Windows.Forms.RadioButton()
        Me.groupAdvSearchRating = New System.Windows.Forms.GroupBox()
        Me.radbtnAdvSearchFilmRating = New System.Windows.Forms.RadioButton()
        Me.cbAdvSearchFilmRating = New System.Windows.Forms.ComboBox()
        Me.cbAdvSearchSubRating = New System.Windows.Forms.ComboBox()
        Me.cbAdvSearchStars = New System.Windows.Forms.ComboBox()
        Me.radbtnAdvSearchSubRating = New System.Windows.Forms.RadioButton()
        Me.radbtnAdvSearchStar = New System.Windows.Forms.RadioButton()
        Me.radbtnAdvSearchAll = New System.Windows.Forms.RadioButton()
        Me.radbtnAdvSearchCurrent = New System.Windows.Forms.RadioButton()
        Me.cbAdvSearchResult = New System.Windows.Forms.ComboBox()
        Me.lblAdvSearchResult = New System.Windows.Forms.Label()
        Me.checkAdvSearchInclRejects = New System.Windows.Forms.CheckBox()
        Me.checkAdvSearchWhole = New System.Windows.Forms.CheckBox()
        Me.checkAdvSearchCase = New System.Windows.Forms.CheckBox()
        Me.txtAdvSearchPhrase = New System.Windows.Forms.TextBox()
        Me.lblAdvSearchText = New System.Windows.Forms.Label()
        Me.radbtnAdvSearchSelect = New System.Windows.Forms.RadioButton()
        Me.checklistAdvSearch = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbAdvSearch = New System.Windows.Forms.PictureBox()
        Me.btnAdvSearchCancel = New System.Windows.Forms.Button()
        Me.btnAdvSearchFind = New System.Windows.Forms.Button()
        Me.pnlAdvSearch.SuspendLayout()
        Me.groupAdvSearchRating.SuspendLayout()
        CType(Me.pbAdvSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlAdvSearch
        '
        Me.pnlAdvSearch.BackColor = System.Drawing.Color.Silver
        Me.pnlAdvSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAdvSearch.Controls.Add(Me.radbtnAdvSearchRating)
        Me.pnlAdvSearch.Controls.Add(Me.groupAdvSearchRating)
        Me.pnlAdvSearch.Controls.Add(Me.radbtnAdvSearchAll)
        Me.pnlAdvSearch.Controls.Add(Me.radbtnAdvSearchCurrent)
        Me.pnlAdvSearch.Controls.Add(Me.cbAdvSearchResult)
        Me.pnlAdvSearch.Controls.Add(Me.lblAdvSearchResult)
        Me.pnlAdvSearch.Controls.Add(Me.checkAdvSearchInclRejects)
        Me.pnlAdvSearch.Controls.Add(Me.checkAdvSearchWhole)
        Me.pnlAdvSearch.Controls.Add(Me.checkAdvSearchCase)
        Me.pnlAdvSearch.Controls.Add(Me.txtAdvSearchPhrase)
        Me.pnlAdvSearch.Controls.Add(Me.lblAdvSearchText)
        Me.pnlAdvSearch.Controls.Add(Me.radbtnAdvSearchSelect)
        Me.pnlAdvSearch.Controls.Add(Me.checklistAdvSearch)
        Me.pnlAdvSearch.Controls.Add(Me.Label1)
        Me.pnlAdvSearch.Location = New System.Drawing.Point(-3, -2)
        Me.pnlAdvSearch.Name = "pnlAdvSearch"
        Me.pnlAdvSearch.Size = New System.Drawing.Size(390, 485)
        Me.pnlAdvSearch.TabIndex = 0
        '
        'radbtnAdvSearchRating
        '
        Me.radbtnAdvSearchRating.AutoSize = True
        Me.radbtnAdvSearchRating.Location = New System.Drawing.Point(90, 40)
        Me.radbtnAdvSearchRating.Name = "radbtnAdvSearchRating"
        Me.radbtnAdvSearchRating.Size = New System.Drawing.Size(111, 17)
        Me.radbtnAdvSearchRating.TabIndex = 14
        Me.radbtnAdvSearchRating.TabStop = True
        Me.radbtnAdvSearchRating.Text = "Find films by rating"
        Me.radbtnAdvSearchRating.UseVisualStyleBackColor = True
        '
        'groupAdvSearchRating
        '
        Me.groupAdvSearchRating.Controls.Add(Me.radbtnAdvSearchFilmRating)
        Me.groupAdvSearchRating.Controls.Add(Me.cbAdvSearchFilmRating)
        Me.groupAdvSearchRating.Controls.Add(Me.cbAdvSearchSubRating)
        Me.groupAdvSearchRating.Controls.Add(Me.cbAdvSearchStars)
        Me.groupAdvSearchRating.Controls.Add(Me.radbtnAdvSearchSubRating)
        Me.groupAdvSearchRating.Controls.Add(Me.radbtnAdvSearchStar)
        Me.groupAdvSearchRating.Location = New System.Drawing.Point(90, 55)
        Me.groupAdvSearchRating.Name = "groupAdvSearchRating"
        Me.groupAdvSearchRating.Size = New System.Drawing.Size(280, 95)
        Me.groupAdvSearchRating.TabIndex = 13
        Me.groupAdvSearchRating.TabStop = False
        '
        'radbtnAdvSearchFilmRating
        '
        Me.radbtnAdvSearchFilmRating.AutoSize = True
        Me.radbtnAdvSearchFilmRating.Enabled = False
        Me.radbtnAdvSearchFilmRating.Location = New System.Drawing.Point(10, 17)
        Me.radbtnAdvSearchFilmRating.Name = "radbtnAdvSearchFilmRating"
        Me.radbtnAdvSearchFilmRating.Size = New System.Drawing.Size(75, 17)
        Me.radbtnAdvSearchFilmRating.TabIndex = 5
        Me.radbtnAdvSearchFilmRating.TabStop = True
        Me.radbtnAdvSearchFilmRating.Text = "Film rating:"
        Me.radbtnAdvSearchFilmRating.UseVisualStyleBackColor = True
        '
        'cbAdvSearchFilmRating
        '
        Me.cbAdvSearchFilmRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAdvSearchFilmRating.Enabled = False
        Me.cbAdvSearchFilmRating.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbAdvSearchFilmRating.FormattingEnabled = True
        Me.cbAdvSearchFilmRating.Location = New System.Drawing.Point(170, 15)
        Me.cbAdvSearchFilmRating.Name = "cbAdvSearchFilmRating"
        Me.cbAdvSearchFilmRating.Size = New System.Drawing.Size(100, 21)
        Me.cbAdvSearchFilmRating.TabIndex = 4
        '
        'cbAdvSearchSubRating
        '
        Me.cbAdvSearchSubRating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAdvSearchSubRating.Enabled = False
        Me.cbAdvSearchSubRating.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbAdvSearchSubRating.FormattingEnabled = True
        Me.cbAdvSearchSubRating.Items.AddRange(New Object() {"Drugs", "Language", "Nudity", "Prejudice", "Sex", "Violence"})
        Me.cbAdvSearchSubRating.Location = New System.Drawing.Point(170, 65)
        Me.cbAdvSearchSubRating.Name = "cbAdvSearchSubRating"
        Me.cbAdvSearchSubRating.Size = New System.Drawing.Size(100, 21)
        Me.cbAdvSearchSubRating.TabIndex = 3
        '
        'cbAdvSearchStars
        '
        Me.cbAdvSearchStars.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAdvSearchStars.Enabled = False
        Me.cbAdvSearchStars.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbAdvSearchStars.FormattingEnabled = True
        Me.cbAdvSearchStars.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cbAdvSearchStars.Location = New System.Drawing.Point(170, 40)
        Me.cbAdvSearchStars.Name = "cbAdvSearchStars"
        Me.cbAdvSearchStars.Size = New System.Drawing.Size(100, 21)
        Me.cbAdvSearchStars.TabIndex = 2
        '
        'radbtnAdvSearchSubRating
        '
        Me.radbtnAdvSearchSubRating.AutoSize = True
        Me.radbtnAdvSearchSubRating.Enabled = False
        Me.radbtnAdvSearchSubRating.Location = New System.Drawing.Point(10, 67)
        Me.radbtnAdvSearchSubRating.Name = "radbtnAdvSearchSubRating"
        Me.radbtnAdvSearchSubRating.Size = New System.Drawing.Size(146, 17)
        Me.radbtnAdvSearchSubRating.TabIndex = 1
        Me.radbtnAdvSearchSubRating.TabStop = True
        Me.radbtnAdvSearchSubRating.Text = "Containing this sub-rating:"
        Me.radbtnAdvSearchSubRating.UseVisualStyleBackColor = True
        '
        'radbtnAdvSearchStar
        '
        Me.radbtnAdvSearchStar.AutoSize = True
        Me.radbtnAdvSearchStar.Enabled = False
        Me.radbtnAdvSearchStar.Location = New System.Drawing.Point(10, 42)
        Me.radbtnAdvSearchStar.Name = "radbtnAdvSearchStar"
        Me.radbtnAdvSearchStar.Size = New System.Drawing.Size(99, 17)
        Me.radbtnAdvSearchStar.TabIndex = 0
        Me.radbtnAdvSearchStar.TabStop = True
        Me.radbtnAdvSearchStar.Text = "User star rating:"
        Me.radbtnAdvSearchStar.UseVisualStyleBackColor = True
        '
        'radbtnAdvSearchAll
        '
        Me.radbtnAdvSearchAll.AutoSize = True
        Me.radbtnAdvSearchAll.Location = New System.Drawing.Point(90, 175)
        Me.radbtnAdvSearchAll.Name = "radbtnAdvSearchAll"
        Me.radbtnAdvSearchAll.Size = New System.Drawing.Size(184, 17)
        Me.radbtnAdvSearchAll.TabIndex = 1
        Me.radbtnAdvSearchAll.TabStop = True
        Me.radbtnAdvSearchAll.Text = "Find word/phrase in all databases"
        Me.radbtnAdvSearchAll.UseVisualStyleBackColor = True
        '
        'radbtnAdvSearchCurrent
        '
        Me.radbtnAdvSearchCurrent.AutoSize = True
        Me.radbtnAdvSearchCurrent.Enabled = False
        Me.radbtnAdvSearchCurrent.Location = New System.Drawing.Point(90, 155)
        Me.radbtnAdvSearchCurrent.Name = "radbtnAdvSearchCurrent"
        Me.radbtnAdvSearchCurrent.Size = New System.Drawing.Size(202, 17)
        Me.radbtnAdvSearchCurrent.TabIndex = 0
        Me.radbtnAdvSearchCurrent.TabStop = True
        Me.radbtnAdvSearchCurrent.Text = "Find word/phrase in current database"
        Me.radbtnAdvSearchCurrent.UseVisualStyleBackColor = True
        '
        'cbAdvSearchResult
        '
        Me.cbAdvSearchResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAdvSearchResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAdvSearchResult.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbAdvSearchResult.FormattingEnabled = True
        Me.cbAdvSearchResult.Items.AddRange(New Object() {"Match any of the words", "Match exact word or phrase"})
        Me.cbAdvSearchResult.Location = New System.Drawing.Point(90, 390)
        Me.cbAdvSearchResult.Name = "cbAdvSearchResult"
        Me.cbAdvSearchResult.Size = New System.Drawing.Size(220, 23)
        Me.cbAdvSearchResult.TabIndex = 5
        '
        'lblAdvSearchResult
        '
        Me.lblAdvSearchResult.AutoSize = True
        Me.lblAdvSearchResult.Location = New System.Drawing.Point(90, 370)
        Me.lblAdvSearchResult.Name = "lblAdvSearchResult"
        Me.lblAdvSearchResult.Size = New System.Drawing.Size(127, 13)
        Me.lblAdvSearchResult.TabIndex = 10
        Me.lblAdvSearchResult.Text = "Return results containing:"
        '
        'checkAdvSearchInclRejects
        '
        Me.checkAdvSearchInclRejects.AutoSize = True
        Me.checkAdvSearchInclRejects.Location = New System.Drawing.Point(90, 460)
        Me.checkAdvSearchInclRejects.Name = "checkAdvSearchInclRejects"
        Me.checkAdvSearchInclRejects.Size = New System.Drawing.Size(142, 17)
        Me.checkAdvSearchInclRejects.TabIndex = 8
        Me.checkAdvSearchInclRejects.Text = "Look in rejects database"
        Me.checkAdvSearchInclRejects.UseVisualStyleBackColor = True
        '
        'checkAdvSearchWhole
        '
        Me.checkAdvSearchWhole.AutoSize = True
        Me.checkAdvSearchWhole.Location = New System.Drawing.Point(90, 420)
        Me.checkAdvSearchWhole.Name = "checkAdvSearchWhole"
        Me.checkAdvSearchWhole.Size = New System.Drawing.Size(211, 17)
        Me.checkAdvSearchWhole.TabIndex = 6
        Me.checkAdvSearchWhole.Text = "Whole words only (uncheck for phrase)"
        Me.checkAdvSearchWhole.UseVisualStyleBackColor = True
        '
        'checkAdvSearchCase
        '
        Me.checkAdvSearchCase.AutoSize = True
        Me.checkAdvSearchCase.Location = New System.Drawing.Point(90, 440)
        Me.checkAdvSearchCase.Name = "checkAdvSearchCase"
        Me.checkAdvSearchCase.Size = New System.Drawing.Size(94, 17)
        Me.checkAdvSearchCase.TabIndex = 7
        Me.checkAdvSearchCase.Text = "Case sensitive"
        Me.checkAdvSearchCase.UseVisualStyleBackColor = True
        '
        'txtAdvSearchPhrase
        '
        Me.txtAdvSearchPhrase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdvSearchPhrase.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtAdvSearchPhrase.Location = New System.Drawing.Point(90, 340)
        Me.txtAdvSearchPhrase.Name = "txtAdvSearchPhrase"
        Me.txtAdvSearchPhrase.Size = New System.Drawing.Size(220, 21)
        Me.txtAdvSearchPhrase.TabIndex = 0
        '
        'lblAdvSearchText
        '
        Me.lblAdvSearchText.AutoSize = True
        Me.lblAdvSearchText.Location = New System.Drawing.Point(90, 320)
        Me.lblAdvSearchText.Name = "lblAdvSearchText"
        Me.lblAdvSearchText.Size = New System.Drawing.Size(163, 13)
        Me.lblAdvSearchText.TabIndex = 8
        Me.lblAdvSearchText.Text = "Type a word or phrase to search:"
        '
        'radbtnAdvSearchSelect
        '
        Me.radbtnAdvSearchSelect.AutoSize = True
        Me.radbtnAdvSearchSelect.Location = New System.Drawing.Point(90, 195)
        Me.radbtnAdvSearchSelect.Name = "radbtnAdvSearchSelect"
        Me.radbtnAdvSearchSelect.Size = New System.Drawing.Size(236, 17)
        Me.radbtnAdvSearchSelect.TabIndex = 2
        Me.radbtnAdvSearchSelect.TabStop = True
        Me.radbtnAdvSearchSelect.Text = "Find word/phrase in the following databases:"
        Me.radbtnAdvSearchSelect.UseVisualStyleBackColor = True
        '
        'checklistAdvSearch
        '
        Me.checklistAdvSearch.Enabled = False
        Me.checklistAdvSearch.ForeColor = System.Drawing.Color.MediumBlue
        Me.checklistAdvSearch.FormattingEnabled = True
        Me.checklistAdvSearch.Items.AddRange(New Object() {"VA CD Collection", "CD Collection", "Video Disc Collection", "LP Collection", "Original Audio Cassettes", "Original Video Cassettes", "Custom Audio Cassettes", "Custom Video Cassettes", "Compressed Audio", "Compressed Video", "Compressed Rejects", "Wishlists"})
        Me.checklistAdvSearch.Location = New System.Drawing.Point(90, 220)
        Me.checklistAdvSearch.Name = "checklistAdvSearch"
        Me.checklistAdvSearch.Size = New System.Drawing.Size(280, 94)
        Me.checklistAdvSearch.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(85, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select search criteria:"
        '
        'pbAdvSearch
        '
        Me.pbAdvSearch.BackColor = System.Drawing.Color.Silver
        Me.pbAdvSearch.BackgroundImage = My.Resources.Resources.advanced_search_72
        Me.pbAdvSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbAdvSearch.Location = New System.Drawing.Point(5, 5)
        Me.pbAdvSearch.Name = "pbAdvSearch"
        Me.pbAdvSearch.Size = New System.Drawing.Size(80, 80)
        Me.pbAdvSearch.TabIndex = 1
        Me.pbAdvSearch.TabStop = False
        '
        'btnAdvSearchCancel
        '
        Me.btnAdvSearchCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAdvSearchCancel.Location = New System.Drawing.Point(297, 489)
        Me.btnAdvSearchCancel.Name = "btnAdvSearchCancel"
        Me.btnAdvSearchCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnAdvSearchCancel.TabIndex = 1
        Me.btnAdvSearchCancel.Text = "Cancel"
        Me.btnAdvSearchCancel.UseVisualStyleBackColor = True
        '
        'btnAdvSearchFind
        '
        Me.btnAdvSearchFind.Location = New System.Drawing.Point(216, 489)
        Me.btnAdvSearchFind.Name = "btnAdvSearchFind"
        Me.btnAdvSearchFind.Size = New System.Drawing.Size(75, 23)
        Me.btnAdvSearchFind.TabIndex = 0
        Me.btnAdvSearchFind.Text = "Search"
        Me.btnAdvSearchFind.UseVisualStyleBackColor = True
        '
        'frmAdvancedSearch
        '
        Me.AcceptButton = Me.btnAdvSearchFind
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnAdvSearchCancel
        Me.ClientSize = New System.Drawing.Size(384, 522)
        Me.Controls.Add(Me.btnAdvSearchFind)
        Me.Controls.Add(Me.btnAdvSearchCancel)
        Me.Controls.Add(Me.pbAdvSearch)
        Me.Controls.Add(Me.pnlAdvSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdvancedSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Search"
        Me.pnlAdvSearch.ResumeLayout(False)
        Me.pnlAdvSearch.PerformLayout()
        Me.groupAdvSearchRating.ResumeLayout(False)
        Me.groupAdvSearchRating.PerformLayout()
        CType(Me.pbAdvSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlAdvSearch As System.Windows.Forms.Panel
    Friend WithEvents pbAdvSearch As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAdvSearchCancel As System.Windows.Forms.Button
    Friend WithEvents btnAdvSearchFind As System.Windows.Forms.Button
    Friend WithEvents checklistAdvSearch As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtAdvSearchPhrase As System.Windows.Forms.TextBox
    Friend WithEvents lblAdvSearchText As System.Windows.Forms.Label
    Friend WithEvents radbtnAdvSearchSelect As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnAdvSearchAll As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnAdvSearchCurrent As System.Windows.Forms.RadioButton
    Friend WithEvents checkAdvSearchWhole As System.Windows.Forms.CheckBox
    Friend WithEvents checkAdvSearchCase As System.Windows.Forms.CheckBox
    Friend WithEvents checkAdvSearchInclRejects As System.Windows.Forms.CheckBox
    Friend WithEvents cbAdvSearchResult As System.Windows.Forms.ComboBox
    Friend WithEvents lblAdvSearchResult As System.Windows.Forms.Label
    Friend WithEvents groupAdvSearchRating As System.Windows.Forms.GroupBox
    Friend WithEvents radbtnAdvSearchSubRating As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnAdvSearchStar As System.Windows.Forms.RadioButton
    Friend WithEvents cbAdvSearchSubRating As System.Windows.Forms.ComboBox
    Friend WithEvents cbAdvSearchStars As System.Windows.Forms.ComboBox
    Friend WithEvents radbtnAdvSearchRating As System.Windows.Forms.RadioButton
    Friend WithEvents radbtnAdvSearchFilmRating As System.Windows.Forms.RadioButton
    Friend WithEvents cbAdvSearchFilmRating As System.Windows.Forms.ComboBox
End Class
