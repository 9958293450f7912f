<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintOption))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cbPrinters = New System.Windows.Forms.ComboBox
        Me.pbPrintOptionMain = New System.Windows.Forms.PictureBox
        Me.lblPrintOptionPrompt = New System.Windows.Forms.Label
        Me.btnPrintOptionOK = New System.Windows.Forms.Button
        Me.btnPrintOptionCancel = New System.Windows.Forms.Button
        Me.PrintDocumentPrintOptions = New System.Drawing.Printing.PrintDocument
        Me.PrintDialogPrintOptions = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialogPrintOptions = New System.Windows.Forms.PrintPreviewDialog
        Me.Panel1.SuspendLayout()
        CType(Me.pbPrintOptionMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbPrinters)
        Me.Panel1.Location = New System.Drawing.Point(-3, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 110)
        Me.Panel1.TabIndex = 0
        '
        'cbPrinters
        '
        Me.cbPrinters.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrinters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPrinters.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbPrinters.FormattingEnabled = True
        Me.cbPrinters.Location = New System.Drawing.Point(110, 50)
        Me.cbPrinters.Name = "cbPrinters"
        Me.cbPrinters.Size = New System.Drawing.Size(250, 21)
        Me.cbPrinters.TabIndex = 3
        '
        'pbPrintOptionMain
        '
        Me.pbPrintOptionMain.BackColor = System.Drawing.Color.Silver
        Me.pbPrintOptionMain.BackgroundImage = Global.SyvoRix.My.Resources.Resources.print_problem_72
        Me.pbPrintOptionMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbPrintOptionMain.Location = New System.Drawing.Point(5, 5)
        Me.pbPrintOptionMain.Name = "pbPrintOptionMain"
        Me.pbPrintOptionMain.Size = New System.Drawing.Size(80, 80)
        Me.pbPrintOptionMain.TabIndex = 1
        Me.pbPrintOptionMain.TabStop = False
        '
        'lblPrintOptionPrompt
        '
        Me.lblPrintOptionPrompt.AutoSize = True
        Me.lblPrintOptionPrompt.BackColor = System.Drawing.Color.Silver
        Me.lblPrintOptionPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrintOptionPrompt.Location = New System.Drawing.Point(85, 5)
        Me.lblPrintOptionPrompt.Name = "lblPrintOptionPrompt"
        Me.lblPrintOptionPrompt.Size = New System.Drawing.Size(120, 20)
        Me.lblPrintOptionPrompt.TabIndex = 2
        Me.lblPrintOptionPrompt.Text = "Select a printer:"
        '
        'btnPrintOptionOK
        '
        Me.btnPrintOptionOK.Location = New System.Drawing.Point(226, 117)
        Me.btnPrintOptionOK.Name = "btnPrintOptionOK"
        Me.btnPrintOptionOK.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintOptionOK.TabIndex = 3
        Me.btnPrintOptionOK.Text = "OK"
        Me.btnPrintOptionOK.UseVisualStyleBackColor = True
        '
        'btnPrintOptionCancel
        '
        Me.btnPrintOptionCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrintOptionCancel.Location = New System.Drawing.Point(307, 117)
        Me.btnPrintOptionCancel.Name = "btnPrintOptionCancel"
        Me.btnPrintOptionCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintOptionCancel.TabIndex = 4
        Me.btnPrintOptionCancel.Text = "Cancel"
        Me.btnPrintOptionCancel.UseVisualStyleBackColor = True
        '
        'PrintDialogPrintOptions
        '
        Me.PrintDialogPrintOptions.UseEXDialog = True
        '
        'PrintPreviewDialogPrintOptions
        '
        Me.PrintPreviewDialogPrintOptions.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogPrintOptions.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialogPrintOptions.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialogPrintOptions.Enabled = True
        Me.PrintPreviewDialogPrintOptions.Icon = CType(resources.GetObject("PrintPreviewDialogPrintOptions.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialogPrintOptions.Name = "PrintPreviewDialogPrintOptions"
        Me.PrintPreviewDialogPrintOptions.Visible = False
        '
        'frmPrintOption
        '
        Me.AcceptButton = Me.btnPrintOptionOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnPrintOptionCancel
        Me.ClientSize = New System.Drawing.Size(394, 152)
        Me.Controls.Add(Me.btnPrintOptionCancel)
        Me.Controls.Add(Me.btnPrintOptionOK)
        Me.Controls.Add(Me.lblPrintOptionPrompt)
        Me.Controls.Add(Me.pbPrintOptionMain)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Printer Error"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbPrintOptionMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbPrintOptionMain As System.Windows.Forms.PictureBox
    Friend WithEvents lblPrintOptionPrompt As System.Windows.Forms.Label
    Friend WithEvents cbPrinters As System.Windows.Forms.ComboBox
    Friend WithEvents btnPrintOptionOK As System.Windows.Forms.Button
    Friend WithEvents btnPrintOptionCancel As System.Windows.Forms.Button
    Friend WithEvents PrintDocumentPrintOptions As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialogPrintOptions As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialogPrintOptions As System.Windows.Forms.PrintPreviewDialog
End Class
