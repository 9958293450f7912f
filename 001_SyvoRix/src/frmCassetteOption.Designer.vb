<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCassetteOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCassetteOption))
        Me.btnCassDSOK = New System.Windows.Forms.Button()
        Me.btnCassDSCancel = New System.Windows.Forms.Button()
        Me.ToolTipCassOpt = New System.Windows.Forms.ToolTip(Me.components)
        Me.optbtnCassVidCus = New System.Windows.Forms.RadioButton()
        Me.optbtnCassVidOri = New System.Windows.Forms.RadioButton()
        Me.pnlCassDBSelectorDialog = New System.Windows.Forms.Panel()
        Me.pbCassOptMain = New System.Windows.Forms.PictureBox()
        Me.optbtnCassAudCus = New System.Windows.Forms.RadioButton()
        Me.optbtnCassAudOri = New System.Windows.Forms.RadioButton()
        Me.lblCassOptMain = New System.Windows.Forms.Label()
        Me.pnlCassDBSelectorDialog.SuspendLayout()
        CType(Me.pbCassOptMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCassDSOK
        '
        Me.btnCassDSOK.Location = New System.Drawing.Point(226, 117)
        Me.btnCassDSOK.Name = "btnCassDSOK"
        Me.btnCassDSOK.Size = New System.Drawing.Size(75, 23)
        Me.btnCassDSOK.TabIndex = 0
        Me.btnCassDSOK.Text = "OK"
        Me.btnCassDSOK.UseVisualStyleBackColor = True
        '
        'btnCassDSCancel
        '
        Me.btnCassDSCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCassDSCancel.Location = New System.Drawing.Point(307, 117)
        Me.btnCassDSCancel.Name = "btnCassDSCancel"
        Me.btnCassDSCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCassDSCancel.TabIndex = 1
        Me.btnCassDSCancel.Text = "Cancel"
        Me.btnCassDSCancel.UseVisualStyleBackColor = True
        '
        'optbtnCassVidCus
        '
        Me.optbtnCassVidCus.AutoSize = True
        Me.optbtnCassVidCus.BackColor = System.Drawing.Color.Silver
        Me.optbtnCassVidCus.Location = New System.Drawing.Point(250, 65)
        Me.optbtnCassVidCus.Name = "optbtnCassVidCus"
        Me.optbtnCassVidCus.Size = New System.Drawing.Size(89, 17)
        Me.optbtnCassVidCus.TabIndex = 3
        Me.optbtnCassVidCus.TabStop = True
        Me.optbtnCassVidCus.Text = "Custom video"
        Me.optbtnCassVidCus.UseVisualStyleBackColor = False
        '
        'optbtnCassVidOri
        '
        Me.optbtnCassVidOri.AutoSize = True
        Me.optbtnCassVidOri.BackColor = System.Drawing.Color.Silver
        Me.optbtnCassVidOri.Location = New System.Drawing.Point(250, 40)
        Me.optbtnCassVidOri.Name = "optbtnCassVidOri"
        Me.optbtnCassVidOri.Size = New System.Drawing.Size(89, 17)
        Me.optbtnCassVidOri.TabIndex = 1
        Me.optbtnCassVidOri.TabStop = True
        Me.optbtnCassVidOri.Text = "Original video"
        Me.optbtnCassVidOri.UseVisualStyleBackColor = False
        '
        'pnlCassDBSelectorDialog
        '
        Me.pnlCassDBSelectorDialog.BackColor = System.Drawing.Color.Silver
        Me.pnlCassDBSelectorDialog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCassDBSelectorDialog.Controls.Add(Me.pbCassOptMain)
        Me.pnlCassDBSelectorDialog.Controls.Add(Me.optbtnCassAudCus)
        Me.pnlCassDBSelectorDialog.Controls.Add(Me.optbtnCassAudOri)
        Me.pnlCassDBSelectorDialog.Controls.Add(Me.lblCassOptMain)
        Me.pnlCassDBSelectorDialog.Controls.Add(Me.optbtnCassVidOri)
        Me.pnlCassDBSelectorDialog.Controls.Add(Me.optbtnCassVidCus)
        Me.pnlCassDBSelectorDialog.Location = New System.Drawing.Point(-3, -2)
        Me.pnlCassDBSelectorDialog.Name = "pnlCassDBSelectorDialog"
        Me.pnlCassDBSelectorDialog.Size = New System.Drawing.Size(400, 110)
        Me.pnlCassDBSelectorDialog.TabIndex = 7
        '
        'pbCassOptMain
        '
        Me.pbCassOptMain.BackColor = System.Drawing.Color.Transparent
        Me.pbCassOptMain.BackgroundImage = Global.SyvoRix.My.Resources.Resources.cassette_option_72
        Me.pbCassOptMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCassOptMain.Location = New System.Drawing.Point(5, 5)
        Me.pbCassOptMain.Name = "pbCassOptMain"
        Me.pbCassOptMain.Size = New System.Drawing.Size(80, 80)
        Me.pbCassOptMain.TabIndex = 9
        Me.pbCassOptMain.TabStop = False
        '
        'optbtnCassAudCus
        '
        Me.optbtnCassAudCus.AutoSize = True
        Me.optbtnCassAudCus.BackColor = System.Drawing.Color.Silver
        Me.optbtnCassAudCus.Location = New System.Drawing.Point(110, 65)
        Me.optbtnCassAudCus.Name = "optbtnCassAudCus"
        Me.optbtnCassAudCus.Size = New System.Drawing.Size(89, 17)
        Me.optbtnCassAudCus.TabIndex = 2
        Me.optbtnCassAudCus.TabStop = True
        Me.optbtnCassAudCus.Text = "Custom audio"
        Me.optbtnCassAudCus.UseVisualStyleBackColor = False
        '
        'optbtnCassAudOri
        '
        Me.optbtnCassAudOri.AutoSize = True
        Me.optbtnCassAudOri.BackColor = System.Drawing.Color.Silver
        Me.optbtnCassAudOri.Location = New System.Drawing.Point(110, 40)
        Me.optbtnCassAudOri.Name = "optbtnCassAudOri"
        Me.optbtnCassAudOri.Size = New System.Drawing.Size(89, 17)
        Me.optbtnCassAudOri.TabIndex = 0
        Me.optbtnCassAudOri.TabStop = True
        Me.optbtnCassAudOri.Text = "Original audio"
        Me.optbtnCassAudOri.UseVisualStyleBackColor = False
        '
        'lblCassOptMain
        '
        Me.lblCassOptMain.AutoSize = True
        Me.lblCassOptMain.BackColor = System.Drawing.Color.Silver
        Me.lblCassOptMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCassOptMain.Location = New System.Drawing.Point(85, 5)
        Me.lblCassOptMain.Name = "lblCassOptMain"
        Me.lblCassOptMain.Size = New System.Drawing.Size(201, 20)
        Me.lblCassOptMain.TabIndex = 5
        Me.lblCassOptMain.Text = "Select a cassette category:"
        '
        'frmCassetteOption
        '
        Me.AcceptButton = Me.btnCassDSOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnCassDSCancel
        Me.ClientSize = New System.Drawing.Size(394, 152)
        Me.Controls.Add(Me.btnCassDSCancel)
        Me.Controls.Add(Me.btnCassDSOK)
        Me.Controls.Add(Me.pnlCassDBSelectorDialog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCassetteOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cassette Database Selector"
        Me.pnlCassDBSelectorDialog.ResumeLayout(False)
        Me.pnlCassDBSelectorDialog.PerformLayout()
        CType(Me.pbCassOptMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCassDSOK As System.Windows.Forms.Button
    Friend WithEvents btnCassDSCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTipCassOpt As System.Windows.Forms.ToolTip
    Friend WithEvents optbtnCassVidCus As System.Windows.Forms.RadioButton
    Friend WithEvents optbtnCassVidOri As System.Windows.Forms.RadioButton
    Friend WithEvents pnlCassDBSelectorDialog As System.Windows.Forms.Panel
    Friend WithEvents optbtnCassAudCus As System.Windows.Forms.RadioButton
    Friend WithEvents optbtnCassAudOri As System.Windows.Forms.RadioButton
    Friend WithEvents lblCassOptMain As System.Windows.Forms.Label
    Friend WithEvents pbCassOptMain As System.Windows.Forms.PictureBox
End Class
