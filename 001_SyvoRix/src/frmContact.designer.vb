<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContact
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblContactMain = New System.Windows.Forms.Label()
        Me.pbContactMain = New System.Windows.Forms.PictureBox()
        Me.btnContactCancel = New System.Windows.Forms.Button()
        Me.btnContactSend = New System.Windows.Forms.Button()
        Me.txtContactSendName = New System.Windows.Forms.TextBox()
        Me.lblContactSendName = New System.Windows.Forms.Label()
        Me.txtContactEmailAdr = New System.Windows.Forms.TextBox()
        Me.lblContactEmailAdr = New System.Windows.Forms.Label()
        Me.txtContactMessage = New System.Windows.Forms.TextBox()
        Me.lblContactSubject = New System.Windows.Forms.Label()
        Me.lblContactComment = New System.Windows.Forms.Label()
        Me.cbContactSubject = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        CType(Me.pbContactMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Controls.Add(Me.lblContactMain)
        Me.Panel1.Controls.Add(Me.pbContactMain)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(394, 60)
        Me.Panel1.TabIndex = 0
        '
        'lblContactMain
        '
        Me.lblContactMain.Font = New System.Drawing.Font("Segoe UI Light", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblContactMain.Location = New System.Drawing.Point(60, 5)
        Me.lblContactMain.Name = "lblContactMain"
        Me.lblContactMain.Size = New System.Drawing.Size(323, 50)
        Me.lblContactMain.TabIndex = 8
        Me.lblContactMain.Text = "Send Feedback"
        Me.lblContactMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbContactMain
        '
        Me.pbContactMain.BackgroundImage = My.Resources.Resources.feedback_48
        Me.pbContactMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbContactMain.Location = New System.Drawing.Point(0, 0)
        Me.pbContactMain.Name = "pbContactMain"
        Me.pbContactMain.Size = New System.Drawing.Size(60, 60)
        Me.pbContactMain.TabIndex = 7
        Me.pbContactMain.TabStop = False
        '
        'btnContactCancel
        '
        Me.btnContactCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnContactCancel.Location = New System.Drawing.Point(307, 269)
        Me.btnContactCancel.Name = "btnContactCancel"
        Me.btnContactCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnContactCancel.TabIndex = 5
        Me.btnContactCancel.Text = "Close"
        Me.btnContactCancel.UseVisualStyleBackColor = True
        '
        'btnContactSend
        '
        Me.btnContactSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnContactSend.Enabled = False
        Me.btnContactSend.Image = My.Resources.Resources.mail_send_16
        Me.btnContactSend.Location = New System.Drawing.Point(307, 218)
        Me.btnContactSend.Name = "btnContactSend"
        Me.btnContactSend.Size = New System.Drawing.Size(75, 45)
        Me.btnContactSend.TabIndex = 4
        Me.btnContactSend.Text = "Send"
        Me.btnContactSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnContactSend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnContactSend.UseVisualStyleBackColor = True
        '
        'txtContactSendName
        '
        Me.txtContactSendName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactSendName.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtContactSendName.Location = New System.Drawing.Point(15, 270)
        Me.txtContactSendName.Name = "txtContactSendName"
        Me.txtContactSendName.Size = New System.Drawing.Size(280, 21)
        Me.txtContactSendName.TabIndex = 3
        '
        'lblContactSendName
        '
        Me.lblContactSendName.AutoSize = True
        Me.lblContactSendName.Location = New System.Drawing.Point(15, 250)
        Me.lblContactSendName.Name = "lblContactSendName"
        Me.lblContactSendName.Size = New System.Drawing.Size(61, 13)
        Me.lblContactSendName.TabIndex = 19
        Me.lblContactSendName.Text = "Your name:"
        '
        'txtContactEmailAdr
        '
        Me.txtContactEmailAdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactEmailAdr.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtContactEmailAdr.Location = New System.Drawing.Point(15, 220)
        Me.txtContactEmailAdr.Name = "txtContactEmailAdr"
        Me.txtContactEmailAdr.Size = New System.Drawing.Size(280, 21)
        Me.txtContactEmailAdr.TabIndex = 2
        '
        'lblContactEmailAdr
        '
        Me.lblContactEmailAdr.AutoSize = True
        Me.lblContactEmailAdr.Location = New System.Drawing.Point(15, 200)
        Me.lblContactEmailAdr.Name = "lblContactEmailAdr"
        Me.lblContactEmailAdr.Size = New System.Drawing.Size(99, 13)
        Me.lblContactEmailAdr.TabIndex = 17
        Me.lblContactEmailAdr.Text = "Your email address:"
        '
        'txtContactMessage
        '
        Me.txtContactMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactMessage.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtContactMessage.Location = New System.Drawing.Point(15, 140)
        Me.txtContactMessage.Multiline = True
        Me.txtContactMessage.Name = "txtContactMessage"
        Me.txtContactMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtContactMessage.Size = New System.Drawing.Size(360, 50)
        Me.txtContactMessage.TabIndex = 1
        '
        'lblContactSubject
        '
        Me.lblContactSubject.AutoSize = True
        Me.lblContactSubject.Location = New System.Drawing.Point(15, 70)
        Me.lblContactSubject.Name = "lblContactSubject"
        Me.lblContactSubject.Size = New System.Drawing.Size(46, 13)
        Me.lblContactSubject.TabIndex = 13
        Me.lblContactSubject.Text = "Subject:"
        '
        'lblContactComment
        '
        Me.lblContactComment.AutoSize = True
        Me.lblContactComment.Location = New System.Drawing.Point(15, 120)
        Me.lblContactComment.Name = "lblContactComment"
        Me.lblContactComment.Size = New System.Drawing.Size(53, 13)
        Me.lblContactComment.TabIndex = 14
        Me.lblContactComment.Text = "Message:"
        '
        'cbContactSubject
        '
        Me.cbContactSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbContactSubject.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbContactSubject.FormattingEnabled = True
        Me.cbContactSubject.Items.AddRange(New Object() {"I have lost my activation key", "My license does not match my activation key", "I have a suggestion", "I have a question", "Bug report"})
        Me.cbContactSubject.Location = New System.Drawing.Point(15, 90)
        Me.cbContactSubject.Name = "cbContactSubject"
        Me.cbContactSubject.Size = New System.Drawing.Size(360, 23)
        Me.cbContactSubject.TabIndex = 0
        '
        'frmContact
        '
        Me.AcceptButton = Me.btnContactSend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.CancelButton = Me.btnContactCancel
        Me.ClientSize = New System.Drawing.Size(394, 307)
        Me.Controls.Add(Me.cbContactSubject)
        Me.Controls.Add(Me.txtContactSendName)
        Me.Controls.Add(Me.lblContactSendName)
        Me.Controls.Add(Me.txtContactEmailAdr)
        Me.Controls.Add(Me.lblContactEmailAdr)
        Me.Controls.Add(Me.txtContactMessage)
        Me.Controls.Add(Me.lblContactSubject)
        Me.Controls.Add(Me.lblContactComment)
        Me.Controls.Add(Me.btnContactCancel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnContactSend)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContact"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rendaro MediaManager"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbContactMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnContactCancel As System.Windows.Forms.Button
    Friend WithEvents pbContactMain As System.Windows.Forms.PictureBox
    Friend WithEvents btnContactSend As System.Windows.Forms.Button
    Friend WithEvents lblContactMain As System.Windows.Forms.Label
    Friend WithEvents txtContactSendName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactSendName As System.Windows.Forms.Label
    Friend WithEvents txtContactEmailAdr As System.Windows.Forms.TextBox
    Friend WithEvents lblContactEmailAdr As System.Windows.Forms.Label
    Friend WithEvents txtContactMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblContactSubject As System.Windows.Forms.Label
    Friend WithEvents lblContactComment As System.Windows.Forms.Label
    Friend WithEvents cbContactSubject As System.Windows.Forms.ComboBox

End Class
