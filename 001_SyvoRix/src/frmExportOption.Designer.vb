<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportOption))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnExportExcel = New System.Windows.Forms.Button()
        Me.btnExportText = New System.Windows.Forms.Button()
        Me.pbExportOptionMain = New System.Windows.Forms.PictureBox()
        Me.lblSaveOptionPrompt = New System.Windows.Forms.Label()
        Me.btnExportWord = New System.Windows.Forms.Button()
        Me.btnExportOptionCancel = New System.Windows.Forms.Button()
        Me.ToolTipExport = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialogExport = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        CType(Me.pbExportOptionMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnExportExcel)
        Me.Panel1.Controls.Add(Me.btnExportText)
        Me.Panel1.Controls.Add(Me.pbExportOptionMain)
        Me.Panel1.Controls.Add(Me.lblSaveOptionPrompt)
        Me.Panel1.Controls.Add(Me.btnExportWord)
        Me.Panel1.Location = New System.Drawing.Point(-3, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(350, 110)
        Me.Panel1.TabIndex = 0
        '
        'btnExportExcel
        '
        Me.btnExportExcel.Image = My.Resources.Resources.export_excel_32
        Me.btnExportExcel.Location = New System.Drawing.Point(120, 40)
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Size = New System.Drawing.Size(50, 50)
        Me.btnExportExcel.TabIndex = 4
        Me.btnExportExcel.UseVisualStyleBackColor = True
        '
        'btnExportText
        '
        Me.btnExportText.Image = My.Resources.Resources.export_text_32
        Me.btnExportText.Location = New System.Drawing.Point(232, 40)
        Me.btnExportText.Name = "btnExportText"
        Me.btnExportText.Size = New System.Drawing.Size(50, 50)
        Me.btnExportText.TabIndex = 5
        Me.btnExportText.UseVisualStyleBackColor = True
        '
        'pbExportOptionMain
        '
        Me.pbExportOptionMain.BackColor = System.Drawing.Color.Transparent
        Me.pbExportOptionMain.BackgroundImage = My.Resources.Resources.export_72
        Me.pbExportOptionMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbExportOptionMain.Location = New System.Drawing.Point(5, 5)
        Me.pbExportOptionMain.Name = "pbExportOptionMain"
        Me.pbExportOptionMain.Size = New System.Drawing.Size(80, 80)
        Me.pbExportOptionMain.TabIndex = 4
        Me.pbExportOptionMain.TabStop = False
        '
        'lblSaveOptionPrompt
        '
        Me.lblSaveOptionPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaveOptionPrompt.Location = New System.Drawing.Point(85, 5)
        Me.lblSaveOptionPrompt.Name = "lblSaveOptionPrompt"
        Me.lblSaveOptionPrompt.Size = New System.Drawing.Size(250, 30)
        Me.lblSaveOptionPrompt.TabIndex = 3
        Me.lblSaveOptionPrompt.Text = "Select a document type:"
        '
        'btnExportWord
        '
        Me.btnExportWord.Image = My.Resources.Resources.export_word_32
        Me.btnExportWord.Location = New System.Drawing.Point(176, 40)
        Me.btnExportWord.Name = "btnExportWord"
        Me.btnExportWord.Size = New System.Drawing.Size(50, 50)
        Me.btnExportWord.TabIndex = 3
        Me.btnExportWord.UseVisualStyleBackColor = True
        '
        'btnExportOptionCancel
        '
        Me.btnExportOptionCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExportOptionCancel.Location = New System.Drawing.Point(257, 117)
        Me.btnExportOptionCancel.Name = "btnExportOptionCancel"
        Me.btnExportOptionCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnExportOptionCancel.TabIndex = 2
        Me.btnExportOptionCancel.Text = "Cancel"
        Me.btnExportOptionCancel.UseVisualStyleBackColor = True
        '
        'frmExportOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnExportOptionCancel
        Me.ClientSize = New System.Drawing.Size(344, 152)
        Me.Controls.Add(Me.btnExportOptionCancel)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportOption"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export Options"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbExportOptionMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExportOptionCancel As System.Windows.Forms.Button
    Friend WithEvents lblSaveOptionPrompt As System.Windows.Forms.Label
    Friend WithEvents pbExportOptionMain As System.Windows.Forms.PictureBox
    Friend WithEvents btnExportExcel As System.Windows.Forms.Button
    Friend WithEvents btnExportText As System.Windows.Forms.Button
    Friend WithEvents btnExportWord As System.Windows.Forms.Button
    Friend WithEvents ToolTipExport As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialogExport As System.Windows.Forms.FolderBrowserDialog
End Class
