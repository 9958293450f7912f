<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustDBRecords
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustDBRecords))
        Me.pbCustDBRec = New System.Windows.Forms.PictureBox
        Me.lblCustDBRecMain = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.btnCustDBRecAdd = New System.Windows.Forms.Button
        Me.btnCustDBRecUpdate = New System.Windows.Forms.Button
        Me.btnCustDBRecClose = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCustDBRecNote = New System.Windows.Forms.Button
        CType(Me.pbCustDBRec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbCustDBRec
        '
        Me.pbCustDBRec.BackColor = System.Drawing.Color.Silver
        Me.pbCustDBRec.BackgroundImage = Global.SyvoRix.My.Resources.Resources.Db_custom_man_32
        Me.pbCustDBRec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCustDBRec.Location = New System.Drawing.Point(10, 5)
        Me.pbCustDBRec.Name = "pbCustDBRec"
        Me.pbCustDBRec.Size = New System.Drawing.Size(40, 40)
        Me.pbCustDBRec.TabIndex = 0
        Me.pbCustDBRec.TabStop = False
        '
        'lblCustDBRecMain
        '
        Me.lblCustDBRecMain.BackColor = System.Drawing.Color.Silver
        Me.lblCustDBRecMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustDBRecMain.Location = New System.Drawing.Point(50, 5)
        Me.lblCustDBRecMain.Name = "lblCustDBRecMain"
        Me.lblCustDBRecMain.Size = New System.Drawing.Size(430, 40)
        Me.lblCustDBRecMain.TabIndex = 1
        Me.lblCustDBRecMain.Text = "Manage record data for your customized database."
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox1.Location = New System.Drawing.Point(10, 80)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(220, 21)
        Me.TextBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(10, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(250, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(10, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Label3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(250, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(10, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(250, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Label6"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox2.Location = New System.Drawing.Point(250, 80)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(220, 21)
        Me.TextBox2.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox3.Location = New System.Drawing.Point(10, 130)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(220, 21)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox4.Location = New System.Drawing.Point(250, 130)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(220, 21)
        Me.TextBox4.TabIndex = 3
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox5.Location = New System.Drawing.Point(10, 180)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(220, 21)
        Me.TextBox5.TabIndex = 4
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.MediumBlue
        Me.TextBox6.Location = New System.Drawing.Point(250, 180)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(220, 21)
        Me.TextBox6.TabIndex = 5
        '
        'btnCustDBRecAdd
        '
        Me.btnCustDBRecAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCustDBRecAdd.Location = New System.Drawing.Point(10, 240)
        Me.btnCustDBRecAdd.Name = "btnCustDBRecAdd"
        Me.btnCustDBRecAdd.Size = New System.Drawing.Size(100, 23)
        Me.btnCustDBRecAdd.TabIndex = 6
        Me.btnCustDBRecAdd.TabStop = False
        Me.btnCustDBRecAdd.Text = "&Add record..."
        Me.btnCustDBRecAdd.UseVisualStyleBackColor = True
        '
        'btnCustDBRecUpdate
        '
        Me.btnCustDBRecUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCustDBRecUpdate.Location = New System.Drawing.Point(116, 240)
        Me.btnCustDBRecUpdate.Name = "btnCustDBRecUpdate"
        Me.btnCustDBRecUpdate.Size = New System.Drawing.Size(100, 23)
        Me.btnCustDBRecUpdate.TabIndex = 7
        Me.btnCustDBRecUpdate.TabStop = False
        Me.btnCustDBRecUpdate.Text = "&Update record..."
        Me.btnCustDBRecUpdate.UseVisualStyleBackColor = True
        '
        'btnCustDBRecClose
        '
        Me.btnCustDBRecClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCustDBRecClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCustDBRecClose.Location = New System.Drawing.Point(407, 240)
        Me.btnCustDBRecClose.Name = "btnCustDBRecClose"
        Me.btnCustDBRecClose.Size = New System.Drawing.Size(75, 23)
        Me.btnCustDBRecClose.TabIndex = 8
        Me.btnCustDBRecClose.TabStop = False
        Me.btnCustDBRecClose.Text = "Close"
        Me.btnCustDBRecClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnCustDBRecNote)
        Me.Panel1.Location = New System.Drawing.Point(-3, 225)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 50)
        Me.Panel1.TabIndex = 10
        '
        'btnCustDBRecNote
        '
        Me.btnCustDBRecNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCustDBRecNote.Enabled = False
        Me.btnCustDBRecNote.Image = Global.SyvoRix.My.Resources.Resources.Button_note_16
        Me.btnCustDBRecNote.Location = New System.Drawing.Point(224, 14)
        Me.btnCustDBRecNote.Name = "btnCustDBRecNote"
        Me.btnCustDBRecNote.Size = New System.Drawing.Size(100, 23)
        Me.btnCustDBRecNote.TabIndex = 0
        Me.btnCustDBRecNote.Text = "Notes"
        Me.btnCustDBRecNote.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCustDBRecNote.UseVisualStyleBackColor = True
        '
        'frmCustDBRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnCustDBRecClose
        Me.ClientSize = New System.Drawing.Size(494, 272)
        Me.Controls.Add(Me.btnCustDBRecClose)
        Me.Controls.Add(Me.btnCustDBRecUpdate)
        Me.Controls.Add(Me.btnCustDBRecAdd)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblCustDBRecMain)
        Me.Controls.Add(Me.pbCustDBRec)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustDBRecords"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom Database Records Manager"
        CType(Me.pbCustDBRec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbCustDBRec As System.Windows.Forms.PictureBox
    Friend WithEvents lblCustDBRecMain As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents btnCustDBRecAdd As System.Windows.Forms.Button
    Friend WithEvents btnCustDBRecUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCustDBRecClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCustDBRecNote As System.Windows.Forms.Button
End Class
