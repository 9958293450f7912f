<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreenWait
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
        Me.lblSplashWaitHead = New System.Windows.Forms.Label()
        Me.lblSplashWaitProgress = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSplashWaitHead
        '
        Me.lblSplashWaitHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplashWaitHead.Location = New System.Drawing.Point(15, 15)
        Me.lblSplashWaitHead.Name = "lblSplashWaitHead"
        Me.lblSplashWaitHead.Size = New System.Drawing.Size(370, 20)
        Me.lblSplashWaitHead.TabIndex = 0
        Me.lblSplashWaitHead.Text = "Please wait..."
        '
        'lblSplashWaitProgress
        '
        Me.lblSplashWaitProgress.Location = New System.Drawing.Point(15, 45)
        Me.lblSplashWaitProgress.Name = "lblSplashWaitProgress"
        Me.lblSplashWaitProgress.Size = New System.Drawing.Size(370, 40)
        Me.lblSplashWaitProgress.TabIndex = 1
        '
        'SplashScreenWait
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(400, 100)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSplashWaitProgress)
        Me.Controls.Add(Me.lblSplashWaitHead)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashScreenWait"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SplashScreenWait"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSplashWaitHead As System.Windows.Forms.Label
    Friend WithEvents lblSplashWaitProgress As System.Windows.Forms.Label
End Class
