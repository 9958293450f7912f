<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustDialogMessage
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustDialogMessage))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlCustDialMess = New System.Windows.Forms.Panel
        Me.lblCustMessage = New System.Windows.Forms.Label
        Me.pbCustDialogMess = New System.Windows.Forms.PictureBox
        Me.btnCustMessageOK = New System.Windows.Forms.Button
        Me.btnCustMessageCopyFile = New System.Windows.Forms.Button
        Me.FolderBrowserDialogCustDialMess = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTipCustDialMess = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnlCustDialMess.SuspendLayout()
        CType(Me.pbCustDialogMess, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pnlCustDialMess)
        Me.Panel1.Controls.Add(Me.pbCustDialogMess)
        Me.Panel1.Location = New System.Drawing.Point(-3, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(450, 380)
        Me.Panel1.TabIndex = 0
        '
        'pnlCustDialMess
        '
        Me.pnlCustDialMess.AutoScroll = True
        Me.pnlCustDialMess.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlCustDialMess.Controls.Add(Me.lblCustMessage)
        Me.pnlCustDialMess.Location = New System.Drawing.Point(80, 10)
        Me.pnlCustDialMess.Name = "pnlCustDialMess"
        Me.pnlCustDialMess.Size = New System.Drawing.Size(360, 360)
        Me.pnlCustDialMess.TabIndex = 3
        '
        'lblCustMessage
        '
        Me.lblCustMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustMessage.ForeColor = System.Drawing.Color.DimGray
        Me.lblCustMessage.Location = New System.Drawing.Point(5, 5)
        Me.lblCustMessage.Name = "lblCustMessage"
        Me.lblCustMessage.Size = New System.Drawing.Size(330, 345)
        Me.lblCustMessage.TabIndex = 3
        '
        'pbCustDialogMess
        '
        Me.pbCustDialogMess.BackgroundImage = My.Resources.Resources.Info_64
        Me.pbCustDialogMess.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCustDialogMess.Location = New System.Drawing.Point(5, 10)
        Me.pbCustDialogMess.Name = "pbCustDialogMess"
        Me.pbCustDialogMess.Size = New System.Drawing.Size(70, 70)
        Me.pbCustDialogMess.TabIndex = 2
        Me.pbCustDialogMess.TabStop = False
        '
        'btnCustMessageOK
        '
        Me.btnCustMessageOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCustMessageOK.Location = New System.Drawing.Point(357, 387)
        Me.btnCustMessageOK.Name = "btnCustMessageOK"
        Me.btnCustMessageOK.Size = New System.Drawing.Size(75, 23)
        Me.btnCustMessageOK.TabIndex = 1
        Me.btnCustMessageOK.Text = "OK"
        Me.btnCustMessageOK.UseVisualStyleBackColor = True
        '
        'btnCustMessageCopyFile
        '
        Me.btnCustMessageCopyFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCustMessageCopyFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCustMessageCopyFile.Image = My.Resources.Resources.copy_to_file_16
        Me.btnCustMessageCopyFile.Location = New System.Drawing.Point(12, 383)
        Me.btnCustMessageCopyFile.Name = "btnCustMessageCopyFile"
        Me.btnCustMessageCopyFile.Size = New System.Drawing.Size(30, 30)
        Me.btnCustMessageCopyFile.TabIndex = 2
        Me.btnCustMessageCopyFile.UseVisualStyleBackColor = True
        '
        'frmCustDialogMessage
        '
        Me.AcceptButton = Me.btnCustMessageOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(444, 422)
        Me.Controls.Add(Me.btnCustMessageCopyFile)
        Me.Controls.Add(Me.btnCustMessageOK)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustDialogMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.pnlCustDialMess.ResumeLayout(False)
        CType(Me.pbCustDialogMess, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCustMessageOK As System.Windows.Forms.Button
    Friend WithEvents pbCustDialogMess As System.Windows.Forms.PictureBox
    Friend WithEvents btnCustMessageCopyFile As System.Windows.Forms.Button
    Friend WithEvents pnlCustDialMess As System.Windows.Forms.Panel
    Friend WithEvents lblCustMessage As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialogCustDialMess As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolTipCustDialMess As System.Windows.Forms.ToolTip
End Class
