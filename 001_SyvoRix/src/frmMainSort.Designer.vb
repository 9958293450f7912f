<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainSort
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainSort))
        Me.btnSortSort = New System.Windows.Forms.Button()
        Me.btnSortCancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbSort3 = New System.Windows.Forms.ComboBox()
        Me.cbSort2 = New System.Windows.Forms.ComboBox()
        Me.cbSortDir3 = New System.Windows.Forms.ComboBox()
        Me.cbSortDir2 = New System.Windows.Forms.ComboBox()
        Me.cbSortDir1 = New System.Windows.Forms.ComboBox()
        Me.cbSort1 = New System.Windows.Forms.ComboBox()
        Me.lblSortOrder3 = New System.Windows.Forms.Label()
        Me.lblSortOrder2 = New System.Windows.Forms.Label()
        Me.lblSortOrder1 = New System.Windows.Forms.Label()
        Me.lblSortCol3 = New System.Windows.Forms.Label()
        Me.lblSortCol2 = New System.Windows.Forms.Label()
        Me.lblSortCol1 = New System.Windows.Forms.Label()
        Me.pbSortMain = New System.Windows.Forms.PictureBox()
        Me.lblSortMain = New System.Windows.Forms.Label()
        Me.btnSortIDOldNew = New System.Windows.Forms.Button()
        Me.ToolTipMainSort = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSortIDNewOld = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.pbSortMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSortSort
        '
        Me.btnSortSort.Location = New System.Drawing.Point(226, 197)
        Me.btnSortSort.Name = "btnSortSort"
        Me.btnSortSort.Size = New System.Drawing.Size(75, 23)
        Me.btnSortSort.TabIndex = 0
        Me.btnSortSort.Text = "Sort"
        Me.btnSortSort.UseVisualStyleBackColor = True
        '
        'btnSortCancel
        '
        Me.btnSortCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSortCancel.Location = New System.Drawing.Point(307, 197)
        Me.btnSortCancel.Name = "btnSortCancel"
        Me.btnSortCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnSortCancel.TabIndex = 1
        Me.btnSortCancel.Text = "Cancel"
        Me.btnSortCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbSort3)
        Me.Panel1.Controls.Add(Me.cbSort2)
        Me.Panel1.Controls.Add(Me.cbSortDir3)
        Me.Panel1.Controls.Add(Me.cbSortDir2)
        Me.Panel1.Controls.Add(Me.cbSortDir1)
        Me.Panel1.Controls.Add(Me.cbSort1)
        Me.Panel1.Controls.Add(Me.lblSortOrder3)
        Me.Panel1.Controls.Add(Me.lblSortOrder2)
        Me.Panel1.Controls.Add(Me.lblSortOrder1)
        Me.Panel1.Controls.Add(Me.lblSortCol3)
        Me.Panel1.Controls.Add(Me.lblSortCol2)
        Me.Panel1.Controls.Add(Me.lblSortCol1)
        Me.Panel1.Controls.Add(Me.pbSortMain)
        Me.Panel1.Location = New System.Drawing.Point(-3, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 190)
        Me.Panel1.TabIndex = 2
        '
        'cbSort3
        '
        Me.cbSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSort3.Enabled = False
        Me.cbSort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSort3.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbSort3.FormattingEnabled = True
        Me.cbSort3.Location = New System.Drawing.Point(110, 145)
        Me.cbSort3.Name = "cbSort3"
        Me.cbSort3.Size = New System.Drawing.Size(130, 21)
        Me.cbSort3.TabIndex = 4
        '
        'cbSort2
        '
        Me.cbSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSort2.Enabled = False
        Me.cbSort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSort2.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbSort2.FormattingEnabled = True
        Me.cbSort2.Location = New System.Drawing.Point(110, 100)
        Me.cbSort2.Name = "cbSort2"
        Me.cbSort2.Size = New System.Drawing.Size(130, 21)
        Me.cbSort2.TabIndex = 2
        '
        'cbSortDir3
        '
        Me.cbSortDir3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortDir3.Enabled = False
        Me.cbSortDir3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSortDir3.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbSortDir3.FormattingEnabled = True
        Me.cbSortDir3.Items.AddRange(New Object() {"A to Z", "Z to A"})
        Me.cbSortDir3.Location = New System.Drawing.Point(250, 145)
        Me.cbSortDir3.Name = "cbSortDir3"
        Me.cbSortDir3.Size = New System.Drawing.Size(100, 21)
        Me.cbSortDir3.TabIndex = 5
        '
        'cbSortDir2
        '
        Me.cbSortDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortDir2.Enabled = False
        Me.cbSortDir2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSortDir2.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbSortDir2.FormattingEnabled = True
        Me.cbSortDir2.Items.AddRange(New Object() {"A to Z", "Z to A"})
        Me.cbSortDir2.Location = New System.Drawing.Point(250, 100)
        Me.cbSortDir2.Name = "cbSortDir2"
        Me.cbSortDir2.Size = New System.Drawing.Size(100, 21)
        Me.cbSortDir2.TabIndex = 3
        '
        'cbSortDir1
        '
        Me.cbSortDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSortDir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSortDir1.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbSortDir1.FormattingEnabled = True
        Me.cbSortDir1.Items.AddRange(New Object() {"A to Z", "Z to A"})
        Me.cbSortDir1.Location = New System.Drawing.Point(250, 55)
        Me.cbSortDir1.Name = "cbSortDir1"
        Me.cbSortDir1.Size = New System.Drawing.Size(100, 21)
        Me.cbSortDir1.TabIndex = 1
        '
        'cbSort1
        '
        Me.cbSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSort1.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbSort1.FormattingEnabled = True
        Me.cbSort1.Location = New System.Drawing.Point(110, 55)
        Me.cbSort1.Name = "cbSort1"
        Me.cbSort1.Size = New System.Drawing.Size(130, 21)
        Me.cbSort1.TabIndex = 0
        '
        'lblSortOrder3
        '
        Me.lblSortOrder3.AutoSize = True
        Me.lblSortOrder3.BackColor = System.Drawing.Color.Silver
        Me.lblSortOrder3.Location = New System.Drawing.Point(250, 130)
        Me.lblSortOrder3.Name = "lblSortOrder3"
        Me.lblSortOrder3.Size = New System.Drawing.Size(56, 13)
        Me.lblSortOrder3.TabIndex = 3
        Me.lblSortOrder3.Text = "Sort order:"
        '
        'lblSortOrder2
        '
        Me.lblSortOrder2.AutoSize = True
        Me.lblSortOrder2.BackColor = System.Drawing.Color.Silver
        Me.lblSortOrder2.Location = New System.Drawing.Point(250, 85)
        Me.lblSortOrder2.Name = "lblSortOrder2"
        Me.lblSortOrder2.Size = New System.Drawing.Size(56, 13)
        Me.lblSortOrder2.TabIndex = 3
        Me.lblSortOrder2.Text = "Sort order:"
        '
        'lblSortOrder1
        '
        Me.lblSortOrder1.AutoSize = True
        Me.lblSortOrder1.BackColor = System.Drawing.Color.Silver
        Me.lblSortOrder1.Location = New System.Drawing.Point(250, 40)
        Me.lblSortOrder1.Name = "lblSortOrder1"
        Me.lblSortOrder1.Size = New System.Drawing.Size(56, 13)
        Me.lblSortOrder1.TabIndex = 3
        Me.lblSortOrder1.Text = "Sort order:"
        '
        'lblSortCol3
        '
        Me.lblSortCol3.AutoSize = True
        Me.lblSortCol3.BackColor = System.Drawing.Color.Silver
        Me.lblSortCol3.Location = New System.Drawing.Point(110, 130)
        Me.lblSortCol3.Name = "lblSortCol3"
        Me.lblSortCol3.Size = New System.Drawing.Size(49, 13)
        Me.lblSortCol3.TabIndex = 3
        Me.lblSortCol3.Text = "Then by:"
        '
        'lblSortCol2
        '
        Me.lblSortCol2.AutoSize = True
        Me.lblSortCol2.BackColor = System.Drawing.Color.Silver
        Me.lblSortCol2.Location = New System.Drawing.Point(110, 85)
        Me.lblSortCol2.Name = "lblSortCol2"
        Me.lblSortCol2.Size = New System.Drawing.Size(49, 13)
        Me.lblSortCol2.TabIndex = 3
        Me.lblSortCol2.Text = "Then by:"
        '
        'lblSortCol1
        '
        Me.lblSortCol1.AutoSize = True
        Me.lblSortCol1.BackColor = System.Drawing.Color.Silver
        Me.lblSortCol1.Location = New System.Drawing.Point(110, 40)
        Me.lblSortCol1.Name = "lblSortCol1"
        Me.lblSortCol1.Size = New System.Drawing.Size(43, 13)
        Me.lblSortCol1.TabIndex = 3
        Me.lblSortCol1.Text = "Sort by:"
        '
        'pbSortMain
        '
        Me.pbSortMain.BackgroundImage = My.Resources.Resources.sort_72
        Me.pbSortMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbSortMain.Location = New System.Drawing.Point(5, 5)
        Me.pbSortMain.Name = "pbSortMain"
        Me.pbSortMain.Size = New System.Drawing.Size(80, 80)
        Me.pbSortMain.TabIndex = 0
        Me.pbSortMain.TabStop = False
        '
        'lblSortMain
        '
        Me.lblSortMain.AutoSize = True
        Me.lblSortMain.BackColor = System.Drawing.Color.Silver
        Me.lblSortMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSortMain.Location = New System.Drawing.Point(85, 5)
        Me.lblSortMain.Name = "lblSortMain"
        Me.lblSortMain.Size = New System.Drawing.Size(140, 20)
        Me.lblSortMain.TabIndex = 3
        Me.lblSortMain.Text = "Select sort criteria:"
        '
        'btnSortIDOldNew
        '
        Me.btnSortIDOldNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSortIDOldNew.Image = My.Resources.Resources.Sort_by_ID_16
        Me.btnSortIDOldNew.Location = New System.Drawing.Point(12, 194)
        Me.btnSortIDOldNew.Name = "btnSortIDOldNew"
        Me.btnSortIDOldNew.Size = New System.Drawing.Size(30, 30)
        Me.btnSortIDOldNew.TabIndex = 2
        Me.btnSortIDOldNew.UseVisualStyleBackColor = True
        '
        'btnSortIDNewOld
        '
        Me.btnSortIDNewOld.Image = My.Resources.Resources.Sort_by_ID_2_16
        Me.btnSortIDNewOld.Location = New System.Drawing.Point(48, 194)
        Me.btnSortIDNewOld.Name = "btnSortIDNewOld"
        Me.btnSortIDNewOld.Size = New System.Drawing.Size(30, 30)
        Me.btnSortIDNewOld.TabIndex = 3
        Me.btnSortIDNewOld.UseVisualStyleBackColor = True
        '
        'frmMainSort
        '
        Me.AcceptButton = Me.btnSortSort
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.CancelButton = Me.btnSortCancel
        Me.ClientSize = New System.Drawing.Size(394, 232)
        Me.Controls.Add(Me.btnSortIDNewOld)
        Me.Controls.Add(Me.btnSortIDOldNew)
        Me.Controls.Add(Me.lblSortMain)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnSortCancel)
        Me.Controls.Add(Me.btnSortSort)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainSort"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Custom Sort"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbSortMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSortSort As System.Windows.Forms.Button
    Friend WithEvents btnSortCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbSortMain As System.Windows.Forms.PictureBox
    Friend WithEvents lblSortCol1 As System.Windows.Forms.Label
    Friend WithEvents lblSortMain As System.Windows.Forms.Label
    Friend WithEvents lblSortCol3 As System.Windows.Forms.Label
    Friend WithEvents lblSortCol2 As System.Windows.Forms.Label
    Friend WithEvents cbSort3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSortDir3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSortDir2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSortDir1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSortOrder3 As System.Windows.Forms.Label
    Friend WithEvents lblSortOrder2 As System.Windows.Forms.Label
    Friend WithEvents lblSortOrder1 As System.Windows.Forms.Label
    Friend WithEvents btnSortIDOldNew As System.Windows.Forms.Button
    Friend WithEvents ToolTipMainSort As System.Windows.Forms.ToolTip
    Friend WithEvents btnSortIDNewOld As System.Windows.Forms.Button
End Class
