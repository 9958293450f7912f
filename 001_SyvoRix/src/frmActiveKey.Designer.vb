<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActiveKey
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActiveKey))
        Me.btnActiveKeyOK = New System.Windows.Forms.Button()
        Me.btnActiveKeyCancel = New System.Windows.Forms.Button()
        Me.lblLicKeyDescription = New System.Windows.Forms.Label()
        Me.txtActiveKey1 = New System.Windows.Forms.TextBox()
        Me.txtActiveKey2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtActiveKey4 = New System.Windows.Forms.TextBox()
        Me.txtActiveKey3 = New System.Windows.Forms.TextBox()
        Me.txtActiveKey5 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnActiveKeyOK
        '
        Me.btnActiveKeyOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnActiveKeyOK.Enabled = False
        Me.btnActiveKeyOK.Location = New System.Drawing.Point(271, 77)
        Me.btnActiveKeyOK.Name = "btnActiveKeyOK"
        Me.btnActiveKeyOK.Size = New System.Drawing.Size(75, 23)
        Me.btnActiveKeyOK.TabIndex = 0
        Me.btnActiveKeyOK.Text = "OK"
        Me.btnActiveKeyOK.UseVisualStyleBackColor = True
        '
        'btnActiveKeyCancel
        '
        Me.btnActiveKeyCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnActiveKeyCancel.Location = New System.Drawing.Point(352, 77)
        Me.btnActiveKeyCancel.Name = "btnActiveKeyCancel"
        Me.btnActiveKeyCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnActiveKeyCancel.TabIndex = 1
        Me.btnActiveKeyCancel.Text = "Cancel"
        Me.btnActiveKeyCancel.UseVisualStyleBackColor = True
        '
        'lblLicKeyDescription
        '
        Me.lblLicKeyDescription.AutoSize = True
        Me.lblLicKeyDescription.Location = New System.Drawing.Point(10, 10)
        Me.lblLicKeyDescription.Name = "lblLicKeyDescription"
        Me.lblLicKeyDescription.Size = New System.Drawing.Size(349, 13)
        Me.lblLicKeyDescription.TabIndex = 3
        Me.lblLicKeyDescription.Text = "Please enter the activation key exactly as supplied by email confirmation:"
        '
        'txtActiveKey1
        '
        Me.txtActiveKey1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActiveKey1.ForeColor = System.Drawing.Color.DimGray
        Me.txtActiveKey1.Location = New System.Drawing.Point(30, 40)
        Me.txtActiveKey1.Name = "txtActiveKey1"
        Me.txtActiveKey1.Size = New System.Drawing.Size(60, 21)
        Me.txtActiveKey1.TabIndex = 9
        Me.txtActiveKey1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtActiveKey2
        '
        Me.txtActiveKey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActiveKey2.ForeColor = System.Drawing.Color.DimGray
        Me.txtActiveKey2.Location = New System.Drawing.Point(110, 40)
        Me.txtActiveKey2.Name = "txtActiveKey2"
        Me.txtActiveKey2.Size = New System.Drawing.Size(60, 21)
        Me.txtActiveKey2.TabIndex = 10
        Me.txtActiveKey2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(95, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(175, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "-"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(335, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 17)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "-"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(255, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 17)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "-"
        '
        'txtActiveKey4
        '
        Me.txtActiveKey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActiveKey4.ForeColor = System.Drawing.Color.DimGray
        Me.txtActiveKey4.Location = New System.Drawing.Point(270, 40)
        Me.txtActiveKey4.Name = "txtActiveKey4"
        Me.txtActiveKey4.Size = New System.Drawing.Size(60, 21)
        Me.txtActiveKey4.TabIndex = 14
        Me.txtActiveKey4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtActiveKey3
        '
        Me.txtActiveKey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActiveKey3.ForeColor = System.Drawing.Color.DimGray
        Me.txtActiveKey3.Location = New System.Drawing.Point(190, 40)
        Me.txtActiveKey3.Name = "txtActiveKey3"
        Me.txtActiveKey3.Size = New System.Drawing.Size(60, 21)
        Me.txtActiveKey3.TabIndex = 13
        Me.txtActiveKey3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtActiveKey5
        '
        Me.txtActiveKey5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActiveKey5.ForeColor = System.Drawing.Color.DimGray
        Me.txtActiveKey5.Location = New System.Drawing.Point(350, 40)
        Me.txtActiveKey5.Name = "txtActiveKey5"
        Me.txtActiveKey5.Size = New System.Drawing.Size(60, 21)
        Me.txtActiveKey5.TabIndex = 17
        Me.txtActiveKey5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmActiveKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(439, 112)
        Me.Controls.Add(Me.txtActiveKey5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtActiveKey4)
        Me.Controls.Add(Me.txtActiveKey3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtActiveKey2)
        Me.Controls.Add(Me.txtActiveKey1)
        Me.Controls.Add(Me.lblLicKeyDescription)
        Me.Controls.Add(Me.btnActiveKeyCancel)
        Me.Controls.Add(Me.btnActiveKeyOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmActiveKey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation Key"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnActiveKeyOK As System.Windows.Forms.Button
    Friend WithEvents btnActiveKeyCancel As System.Windows.Forms.Button
    Friend WithEvents lblLicKeyDescription As System.Windows.Forms.Label
    Friend WithEvents txtActiveKey1 As System.Windows.Forms.TextBox
    Friend WithEvents txtActiveKey2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtActiveKey4 As System.Windows.Forms.TextBox
    Friend WithEvents txtActiveKey3 As System.Windows.Forms.TextBox
    Friend WithEvents txtActiveKey5 As System.Windows.Forms.TextBox
End Class
