<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserInput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserInput))
        Me.pnlUserInput = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblUserInputDescription = New System.Windows.Forms.Label()
        Me.pbUserInput = New System.Windows.Forms.PictureBox()
        Me.txtUserInput = New System.Windows.Forms.TextBox()
        Me.cbUserInput = New System.Windows.Forms.ComboBox()
        Me.lblUserInputHead = New System.Windows.Forms.Label()
        Me.btnUserInputOK = New System.Windows.Forms.Button()
        Me.btnUserInputCancel = New System.Windows.Forms.Button()
        Me.pnlUserInput.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pbUserInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlUserInput
        '
        Me.pnlUserInput.BackColor = System.Drawing.Color.Silver
        Me.pnlUserInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUserInput.Controls.Add(Me.Panel1)
        Me.pnlUserInput.Controls.Add(Me.pbUserInput)
        Me.pnlUserInput.Controls.Add(Me.txtUserInput)
        Me.pnlUserInput.Controls.Add(Me.cbUserInput)
        Me.pnlUserInput.Location = New System.Drawing.Point(-3, -2)
        Me.pnlUserInput.Name = "pnlUserInput"
        Me.pnlUserInput.Size = New System.Drawing.Size(480, 180)
        Me.pnlUserInput.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblUserInputDescription)
        Me.Panel1.Location = New System.Drawing.Point(110, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(354, 70)
        Me.Panel1.TabIndex = 2
        '
        'lblUserInputDescription
        '
        Me.lblUserInputDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserInputDescription.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblUserInputDescription.Location = New System.Drawing.Point(0, 0)
        Me.lblUserInputDescription.Name = "lblUserInputDescription"
        Me.lblUserInputDescription.Size = New System.Drawing.Size(345, 65)
        Me.lblUserInputDescription.TabIndex = 0
        Me.lblUserInputDescription.Text = "Description"
        '
        'pbUserInput
        '
        Me.pbUserInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbUserInput.Location = New System.Drawing.Point(5, 5)
        Me.pbUserInput.Name = "pbUserInput"
        Me.pbUserInput.Size = New System.Drawing.Size(80, 80)
        Me.pbUserInput.TabIndex = 2
        Me.pbUserInput.TabStop = False
        '
        'txtUserInput
        '
        Me.txtUserInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserInput.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtUserInput.Location = New System.Drawing.Point(110, 40)
        Me.txtUserInput.Name = "txtUserInput"
        Me.txtUserInput.Size = New System.Drawing.Size(354, 22)
        Me.txtUserInput.TabIndex = 1
        '
        'cbUserInput
        '
        Me.cbUserInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUserInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUserInput.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbUserInput.FormattingEnabled = True
        Me.cbUserInput.Items.AddRange(New Object() {"AUDIO", "VIDEO"})
        Me.cbUserInput.Location = New System.Drawing.Point(110, 70)
        Me.cbUserInput.Name = "cbUserInput"
        Me.cbUserInput.Size = New System.Drawing.Size(150, 23)
        Me.cbUserInput.TabIndex = 0
        '
        'lblUserInputHead
        '
        Me.lblUserInputHead.BackColor = System.Drawing.Color.Silver
        Me.lblUserInputHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserInputHead.Location = New System.Drawing.Point(85, 5)
        Me.lblUserInputHead.Name = "lblUserInputHead"
        Me.lblUserInputHead.Size = New System.Drawing.Size(360, 23)
        Me.lblUserInputHead.TabIndex = 1
        Me.lblUserInputHead.Text = "Heading"
        '
        'btnUserInputOK
        '
        Me.btnUserInputOK.Location = New System.Drawing.Point(306, 187)
        Me.btnUserInputOK.Name = "btnUserInputOK"
        Me.btnUserInputOK.Size = New System.Drawing.Size(75, 23)
        Me.btnUserInputOK.TabIndex = 0
        Me.btnUserInputOK.Text = "OK"
        Me.btnUserInputOK.UseVisualStyleBackColor = True
        '
        'btnUserInputCancel
        '
        Me.btnUserInputCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnUserInputCancel.Location = New System.Drawing.Point(387, 187)
        Me.btnUserInputCancel.Name = "btnUserInputCancel"
        Me.btnUserInputCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnUserInputCancel.TabIndex = 1
        Me.btnUserInputCancel.Text = "Cancel"
        Me.btnUserInputCancel.UseVisualStyleBackColor = True
        '
        'frmUserInput
        '
        Me.AcceptButton = Me.btnUserInputOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnUserInputCancel
        Me.ClientSize = New System.Drawing.Size(474, 222)
        Me.Controls.Add(Me.btnUserInputCancel)
        Me.Controls.Add(Me.btnUserInputOK)
        Me.Controls.Add(Me.lblUserInputHead)
        Me.Controls.Add(Me.pnlUserInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserInput"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Input"
        Me.pnlUserInput.ResumeLayout(False)
        Me.pnlUserInput.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbUserInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlUserInput As System.Windows.Forms.Panel
    Friend WithEvents lblUserInputHead As System.Windows.Forms.Label
    Friend WithEvents txtUserInput As System.Windows.Forms.TextBox
    Friend WithEvents cbUserInput As System.Windows.Forms.ComboBox
    Friend WithEvents btnUserInputOK As System.Windows.Forms.Button
    Friend WithEvents btnUserInputCancel As System.Windows.Forms.Button
    Friend WithEvents lblUserInputDescription As System.Windows.Forms.Label
    Friend WithEvents pbUserInput As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
