<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomDialog))
        Me.btnCustomDialogOK = New System.Windows.Forms.Button()
        Me.checkCustomDialog = New System.Windows.Forms.CheckBox()
        Me.lblCustomDialog = New System.Windows.Forms.Label()
        Me.pbCustDialog1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblCustDialogBottom = New System.Windows.Forms.Label()
        Me.pbCustDialog2 = New System.Windows.Forms.PictureBox()
        Me.btnCustomDialogCancel = New System.Windows.Forms.Button()
        CType(Me.pbCustDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.pbCustDialog2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCustomDialogOK
        '
        Me.btnCustomDialogOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCustomDialogOK.Location = New System.Drawing.Point(326, 197)
        Me.btnCustomDialogOK.Name = "btnCustomDialogOK"
        Me.btnCustomDialogOK.Size = New System.Drawing.Size(75, 23)
        Me.btnCustomDialogOK.TabIndex = 1
        Me.btnCustomDialogOK.Text = "OK"
        Me.btnCustomDialogOK.UseVisualStyleBackColor = True
        '
        'checkCustomDialog
        '
        Me.checkCustomDialog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.checkCustomDialog.AutoSize = True
        Me.checkCustomDialog.Location = New System.Drawing.Point(12, 201)
        Me.checkCustomDialog.Name = "checkCustomDialog"
        Me.checkCustomDialog.Size = New System.Drawing.Size(172, 17)
        Me.checkCustomDialog.TabIndex = 2
        Me.checkCustomDialog.Text = "Don't show this message again"
        Me.checkCustomDialog.UseVisualStyleBackColor = True
        '
        'lblCustomDialog
        '
        Me.lblCustomDialog.BackColor = System.Drawing.Color.White
        Me.lblCustomDialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomDialog.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblCustomDialog.Location = New System.Drawing.Point(5, 5)
        Me.lblCustomDialog.Name = "lblCustomDialog"
        Me.lblCustomDialog.Size = New System.Drawing.Size(390, 105)
        Me.lblCustomDialog.TabIndex = 3
        '
        'pbCustDialog1
        '
        Me.pbCustDialog1.BackColor = System.Drawing.Color.Gainsboro
        Me.pbCustDialog1.BackgroundImage = Global.SyvoRix.My.Resources.Resources.Exclam_64
        Me.pbCustDialog1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCustDialog1.Location = New System.Drawing.Point(5, 10)
        Me.pbCustDialog1.Name = "pbCustDialog1"
        Me.pbCustDialog1.Size = New System.Drawing.Size(70, 70)
        Me.pbCustDialog1.TabIndex = 4
        Me.pbCustDialog1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.pbCustDialog1)
        Me.Panel1.Controls.Add(Me.lblCustDialogBottom)
        Me.Panel1.Controls.Add(Me.pbCustDialog2)
        Me.Panel1.Location = New System.Drawing.Point(-3, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 185)
        Me.Panel1.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.lblCustomDialog)
        Me.Panel3.Location = New System.Drawing.Point(80, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(405, 115)
        Me.Panel3.TabIndex = 4
        '
        'lblCustDialogBottom
        '
        Me.lblCustDialogBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCustDialogBottom.ForeColor = System.Drawing.Color.DimGray
        Me.lblCustDialogBottom.Location = New System.Drawing.Point(85, 135)
        Me.lblCustDialogBottom.Name = "lblCustDialogBottom"
        Me.lblCustDialogBottom.Size = New System.Drawing.Size(400, 40)
        Me.lblCustDialogBottom.TabIndex = 7
        '
        'pbCustDialog2
        '
        Me.pbCustDialog2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbCustDialog2.BackgroundImage = Global.SyvoRix.My.Resources.Resources.info_32
        Me.pbCustDialog2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCustDialog2.Location = New System.Drawing.Point(20, 135)
        Me.pbCustDialog2.Name = "pbCustDialog2"
        Me.pbCustDialog2.Size = New System.Drawing.Size(40, 40)
        Me.pbCustDialog2.TabIndex = 7
        Me.pbCustDialog2.TabStop = False
        '
        'btnCustomDialogCancel
        '
        Me.btnCustomDialogCancel.Location = New System.Drawing.Point(407, 197)
        Me.btnCustomDialogCancel.Name = "btnCustomDialogCancel"
        Me.btnCustomDialogCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCustomDialogCancel.TabIndex = 6
        Me.btnCustomDialogCancel.Text = "Cancel"
        Me.btnCustomDialogCancel.UseVisualStyleBackColor = True
        '
        'frmCustomDialog
        '
        Me.AcceptButton = Me.btnCustomDialogCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(494, 232)
        Me.Controls.Add(Me.btnCustomDialogCancel)
        Me.Controls.Add(Me.checkCustomDialog)
        Me.Controls.Add(Me.btnCustomDialogOK)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomDialog"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.pbCustDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.pbCustDialog2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCustomDialogOK As System.Windows.Forms.Button
    Friend WithEvents checkCustomDialog As System.Windows.Forms.CheckBox
    Friend WithEvents lblCustomDialog As System.Windows.Forms.Label
    Friend WithEvents pbCustDialog1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbCustDialog2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCustDialogBottom As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCustomDialogCancel As System.Windows.Forms.Button
End Class
