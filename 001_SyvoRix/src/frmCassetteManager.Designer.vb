<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCassetteManager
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
        Me.tcCassetteManager = New System.Windows.Forms.TabControl()
        Me.tpCassAudCus = New System.Windows.Forms.TabPage()
        Me.tpCassVidCus = New System.Windows.Forms.TabPage()
        Me.pbCuAuCass = New System.Windows.Forms.PictureBox()
        Me.lblCuAuHeading = New System.Windows.Forms.Label()
        Me.txtCuAuHeading = New System.Windows.Forms.TextBox()
        Me.btnCassManAuCuCopyFile = New System.Windows.Forms.Button()
        Me.lblCuAuTitle = New System.Windows.Forms.Label()
        Me.lblCuAuArtist = New System.Windows.Forms.Label()
        Me.lblCuAuNr1 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle1 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist1 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr2 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle2 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist2 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr3 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle3 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist3 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr4 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle4 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist4 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr5 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle5 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist5 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr6 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle6 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist6 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr7 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle7 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist7 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr8 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle8 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist8 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr9 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle9 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist9 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr10 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle10 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist10 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr11 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle11 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist11 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr12 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle12 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist12 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr13 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle13 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist13 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr14 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle14 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist14 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr15 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle15 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist15 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr16 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle16 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist16 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr17 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle17 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist17 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr18 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle18 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist18 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr19 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle19 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist19 = New System.Windows.Forms.TextBox()
        Me.lblCuAuNr20 = New System.Windows.Forms.Label()
        Me.txtCuAuTitle20 = New System.Windows.Forms.TextBox()
        Me.txtCuAuArtist20 = New System.Windows.Forms.TextBox()
        Me.lblCuAuComments = New System.Windows.Forms.Label()
        Me.txtCuAuComments = New System.Windows.Forms.TextBox()
        Me.lblCuAuIDDesc = New System.Windows.Forms.Label()
        Me.lblCuAuCassID = New System.Windows.Forms.Label()
        Me.pbCuViCass = New System.Windows.Forms.PictureBox()
        Me.lblCuViHeading = New System.Windows.Forms.Label()
        Me.txtCuViHeading = New System.Windows.Forms.TextBox()
        Me.btnCassManViCuCopyFile = New System.Windows.Forms.Button()
        Me.lblCuViTitle = New System.Windows.Forms.Label()
        Me.lblCuViArtist = New System.Windows.Forms.Label()
        Me.lblCuViNr1 = New System.Windows.Forms.Label()
        Me.txtCuViTitle1 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist1 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr2 = New System.Windows.Forms.Label()
        Me.txtCuViTitle2 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist2 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr3 = New System.Windows.Forms.Label()
        Me.txtCuViTitle3 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist3 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr4 = New System.Windows.Forms.Label()
        Me.txtCuViTitle4 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist4 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr5 = New System.Windows.Forms.Label()
        Me.txtCuViTitle5 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist5 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr6 = New System.Windows.Forms.Label()
        Me.txtCuViTitle6 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist6 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr7 = New System.Windows.Forms.Label()
        Me.txtCuViTitle7 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist7 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr8 = New System.Windows.Forms.Label()
        Me.txtCuViTitle8 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist8 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr9 = New System.Windows.Forms.Label()
        Me.txtCuViTitle9 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist9 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr10 = New System.Windows.Forms.Label()
        Me.txtCuViTitle10 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist10 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr11 = New System.Windows.Forms.Label()
        Me.txtCuViTitle11 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist11 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr12 = New System.Windows.Forms.Label()
        Me.txtCuViTitle12 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist12 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr13 = New System.Windows.Forms.Label()
        Me.txtCuViTitle13 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist13 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr14 = New System.Windows.Forms.Label()
        Me.txtCuViTitle14 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist14 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr15 = New System.Windows.Forms.Label()
        Me.txtCuViTitle15 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist15 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr16 = New System.Windows.Forms.Label()
        Me.txtCuViTitle16 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist16 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr17 = New System.Windows.Forms.Label()
        Me.txtCuViTitle17 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist17 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr18 = New System.Windows.Forms.Label()
        Me.txtCuViTitle18 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist18 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr19 = New System.Windows.Forms.Label()
        Me.txtCuViTitle19 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist19 = New System.Windows.Forms.TextBox()
        Me.lblCuViNr20 = New System.Windows.Forms.Label()
        Me.txtCuViTitle20 = New System.Windows.Forms.TextBox()
        Me.txtCuViArtist20 = New System.Windows.Forms.TextBox()
        Me.lblCuViComments = New System.Windows.Forms.Label()
        Me.txtCuViComments = New System.Windows.Forms.TextBox()
        Me.lblCuViIDDesc = New System.Windows.Forms.Label()
        Me.lblCuViCassID = New System.Windows.Forms.Label()
        Me.btnCassManAddNew = New System.Windows.Forms.Button()
        Me.btnCassManUpdate = New System.Windows.Forms.Button()
        Me.btnCassManClose = New System.Windows.Forms.Button()
        Me.ToolTipCassMan = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialogCassMan = New System.Windows.Forms.FolderBrowserDialog()
        Me.tcCassetteManager.SuspendLayout()
        Me.tpCassAudCus.SuspendLayout()
        Me.tpCassVidCus.SuspendLayout()
        CType(Me.pbCuAuCass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCuViCass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcCassetteManager
        '
        Me.tcCassetteManager.Controls.Add(Me.tpCassAudCus)
        Me.tcCassetteManager.Controls.Add(Me.tpCassVidCus)
        Me.tcCassetteManager.Location = New System.Drawing.Point(5, 5)
        Me.tcCassetteManager.Name = "tcCassetteManager"
        Me.tcCassetteManager.SelectedIndex = 0
        Me.tcCassetteManager.Size = New System.Drawing.Size(624, 656)
        Me.tcCassetteManager.TabIndex = 0
        '
        'tpCassAudCus
        '
        Me.tpCassAudCus.Controls.Add(Me.pbCuAuCass)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuHeading)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuHeading)
        Me.tpCassAudCus.Controls.Add(Me.btnCassManAuCuCopyFile)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuTitle)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuArtist)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr1)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle1)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist1)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr2)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle2)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist2)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr3)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle3)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist3)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr4)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle4)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist4)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr5)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle5)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist5)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr6)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle6)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist6)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr7)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle7)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist7)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr8)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle8)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist8)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr9)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle9)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist9)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr10)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle10)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist10)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr11)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle11)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist11)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr12)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle12)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist12)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr13)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle13)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist13)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr14)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle14)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist14)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr15)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle15)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist15)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr16)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle16)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist16)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr17)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle17)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist17)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr18)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle18)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist18)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr19)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle19)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist19)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuNr20)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuTitle20)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuArtist20)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuComments)
        Me.tpCassAudCus.Controls.Add(Me.txtCuAuComments)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuIDDesc)
        Me.tpCassAudCus.Controls.Add(Me.lblCuAuCassID)
        Me.tpCassAudCus.Location = New System.Drawing.Point(4, 22)
        Me.tpCassAudCus.Name = "tpCassAudCus"
        Me.tpCassAudCus.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCassAudCus.Size = New System.Drawing.Size(616, 630)
        Me.tpCassAudCus.TabIndex = 0
        Me.tpCassAudCus.Text = "Custom Audio Cassette"
        Me.tpCassAudCus.UseVisualStyleBackColor = True
        '
        'tpCassVidCus
        '
        Me.tpCassVidCus.Controls.Add(Me.pbCuViCass)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViHeading)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViHeading)
        Me.tpCassVidCus.Controls.Add(Me.btnCassManViCuCopyFile)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViTitle)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViArtist)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr1)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle1)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist1)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr2)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle2)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist2)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr3)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle3)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist3)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr4)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle4)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist4)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr5)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle5)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist5)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr6)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle6)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist6)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr7)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle7)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist7)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr8)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle8)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist8)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr9)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle9)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist9)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr10)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle10)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist10)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr11)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle11)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist11)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr12)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle12)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist12)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr13)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle13)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist13)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr14)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle14)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist14)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr15)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle15)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist15)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr16)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle16)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist16)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr17)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle17)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist17)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr18)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle18)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist18)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr19)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle19)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist19)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViNr20)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViTitle20)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViArtist20)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViComments)
        Me.tpCassVidCus.Controls.Add(Me.txtCuViComments)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViIDDesc)
        Me.tpCassVidCus.Controls.Add(Me.lblCuViCassID)
        Me.tpCassVidCus.Location = New System.Drawing.Point(4, 22)
        Me.tpCassVidCus.Name = "tpCassVidCus"
        Me.tpCassVidCus.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCassVidCus.Size = New System.Drawing.Size(616, 630)
        Me.tpCassVidCus.TabIndex = 1
        Me.tpCassVidCus.Text = "Custom Video Cassette"
        Me.tpCassVidCus.UseVisualStyleBackColor = True
        '
        'pbCuAuCass
        '
        Me.pbCuAuCass.BackgroundImage = Global.SyvoRix.My.Resources.Resources.cassette_audio_32
        Me.pbCuAuCass.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCuAuCass.Location = New System.Drawing.Point(6, 6)
        Me.pbCuAuCass.Name = "pbCuAuCass"
        Me.pbCuAuCass.Size = New System.Drawing.Size(32, 32)
        Me.pbCuAuCass.TabStop = False
        '
        'lblCuAuHeading
        '
        Me.lblCuAuHeading.AutoSize = True
        Me.lblCuAuHeading.Location = New System.Drawing.Point(44, 15)
        Me.lblCuAuHeading.Name = "lblCuAuHeading"
        Me.lblCuAuHeading.Size = New System.Drawing.Size(50, 13)
        Me.lblCuAuHeading.Text = "Heading:"
        '
        'txtCuAuHeading
        '
        Me.txtCuAuHeading.Location = New System.Drawing.Point(100, 12)
        Me.txtCuAuHeading.Name = "txtCuAuHeading"
        Me.txtCuAuHeading.Size = New System.Drawing.Size(440, 20)
        Me.txtCuAuHeading.TabIndex = 0
        '
        'btnCassManAuCuCopyFile
        '
        Me.btnCassManAuCuCopyFile.BackgroundImage = Global.SyvoRix.My.Resources.Resources.copy_to_file_16
        Me.btnCassManAuCuCopyFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCassManAuCuCopyFile.Location = New System.Drawing.Point(580, 10)
        Me.btnCassManAuCuCopyFile.Name = "btnCassManAuCuCopyFile"
        Me.btnCassManAuCuCopyFile.Size = New System.Drawing.Size(24, 24)
        Me.btnCassManAuCuCopyFile.TabIndex = 43
        Me.btnCassManAuCuCopyFile.UseVisualStyleBackColor = True
        '
        'lblCuAuTitle
        '
        Me.lblCuAuTitle.AutoSize = True
        Me.lblCuAuTitle.Location = New System.Drawing.Point(40, 44)
        Me.lblCuAuTitle.Name = "lblCuAuTitle"
        Me.lblCuAuTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblCuAuTitle.Text = "Title"
        '
        'lblCuAuArtist
        '
        Me.lblCuAuArtist.AutoSize = True
        Me.lblCuAuArtist.Location = New System.Drawing.Point(320, 44)
        Me.lblCuAuArtist.Name = "lblCuAuArtist"
        Me.lblCuAuArtist.Size = New System.Drawing.Size(30, 13)
        Me.lblCuAuArtist.Text = "Artist"
        '
        'lblCuAuNr1
        '
        Me.lblCuAuNr1.AutoSize = True
        Me.lblCuAuNr1.Location = New System.Drawing.Point(10, 63)
        Me.lblCuAuNr1.Name = "lblCuAuNr1"
        Me.lblCuAuNr1.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr1.Text = "1."
        '
        'txtCuAuTitle1
        '
        Me.txtCuAuTitle1.Location = New System.Drawing.Point(40, 60)
        Me.txtCuAuTitle1.Name = "txtCuAuTitle1"
        Me.txtCuAuTitle1.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle1.TabIndex = 1
        '
        'txtCuAuArtist1
        '
        Me.txtCuAuArtist1.Location = New System.Drawing.Point(320, 60)
        Me.txtCuAuArtist1.Name = "txtCuAuArtist1"
        Me.txtCuAuArtist1.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist1.TabIndex = 2
        '
        'lblCuAuNr2
        '
        Me.lblCuAuNr2.AutoSize = True
        Me.lblCuAuNr2.Location = New System.Drawing.Point(10, 87)
        Me.lblCuAuNr2.Name = "lblCuAuNr2"
        Me.lblCuAuNr2.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr2.Text = "2."
        '
        'txtCuAuTitle2
        '
        Me.txtCuAuTitle2.Location = New System.Drawing.Point(40, 84)
        Me.txtCuAuTitle2.Name = "txtCuAuTitle2"
        Me.txtCuAuTitle2.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle2.TabIndex = 3
        '
        'txtCuAuArtist2
        '
        Me.txtCuAuArtist2.Location = New System.Drawing.Point(320, 84)
        Me.txtCuAuArtist2.Name = "txtCuAuArtist2"
        Me.txtCuAuArtist2.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist2.TabIndex = 4
        '
        'lblCuAuNr3
        '
        Me.lblCuAuNr3.AutoSize = True
        Me.lblCuAuNr3.Location = New System.Drawing.Point(10, 111)
        Me.lblCuAuNr3.Name = "lblCuAuNr3"
        Me.lblCuAuNr3.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr3.Text = "3."
        '
        'txtCuAuTitle3
        '
        Me.txtCuAuTitle3.Location = New System.Drawing.Point(40, 108)
        Me.txtCuAuTitle3.Name = "txtCuAuTitle3"
        Me.txtCuAuTitle3.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle3.TabIndex = 5
        '
        'txtCuAuArtist3
        '
        Me.txtCuAuArtist3.Location = New System.Drawing.Point(320, 108)
        Me.txtCuAuArtist3.Name = "txtCuAuArtist3"
        Me.txtCuAuArtist3.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist3.TabIndex = 6
        '
        'lblCuAuNr4
        '
        Me.lblCuAuNr4.AutoSize = True
        Me.lblCuAuNr4.Location = New System.Drawing.Point(10, 135)
        Me.lblCuAuNr4.Name = "lblCuAuNr4"
        Me.lblCuAuNr4.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr4.Text = "4."
        '
        'txtCuAuTitle4
        '
        Me.txtCuAuTitle4.Location = New System.Drawing.Point(40, 132)
        Me.txtCuAuTitle4.Name = "txtCuAuTitle4"
        Me.txtCuAuTitle4.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle4.TabIndex = 7
        '
        'txtCuAuArtist4
        '
        Me.txtCuAuArtist4.Location = New System.Drawing.Point(320, 132)
        Me.txtCuAuArtist4.Name = "txtCuAuArtist4"
        Me.txtCuAuArtist4.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist4.TabIndex = 8
        '
        'lblCuAuNr5
        '
        Me.lblCuAuNr5.AutoSize = True
        Me.lblCuAuNr5.Location = New System.Drawing.Point(10, 159)
        Me.lblCuAuNr5.Name = "lblCuAuNr5"
        Me.lblCuAuNr5.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr5.Text = "5."
        '
        'txtCuAuTitle5
        '
        Me.txtCuAuTitle5.Location = New System.Drawing.Point(40, 156)
        Me.txtCuAuTitle5.Name = "txtCuAuTitle5"
        Me.txtCuAuTitle5.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle5.TabIndex = 9
        '
        'txtCuAuArtist5
        '
        Me.txtCuAuArtist5.Location = New System.Drawing.Point(320, 156)
        Me.txtCuAuArtist5.Name = "txtCuAuArtist5"
        Me.txtCuAuArtist5.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist5.TabIndex = 10
        '
        'lblCuAuNr6
        '
        Me.lblCuAuNr6.AutoSize = True
        Me.lblCuAuNr6.Location = New System.Drawing.Point(10, 183)
        Me.lblCuAuNr6.Name = "lblCuAuNr6"
        Me.lblCuAuNr6.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr6.Text = "6."
        '
        'txtCuAuTitle6
        '
        Me.txtCuAuTitle6.Location = New System.Drawing.Point(40, 180)
        Me.txtCuAuTitle6.Name = "txtCuAuTitle6"
        Me.txtCuAuTitle6.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle6.TabIndex = 11
        '
        'txtCuAuArtist6
        '
        Me.txtCuAuArtist6.Location = New System.Drawing.Point(320, 180)
        Me.txtCuAuArtist6.Name = "txtCuAuArtist6"
        Me.txtCuAuArtist6.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist6.TabIndex = 12
        '
        'lblCuAuNr7
        '
        Me.lblCuAuNr7.AutoSize = True
        Me.lblCuAuNr7.Location = New System.Drawing.Point(10, 207)
        Me.lblCuAuNr7.Name = "lblCuAuNr7"
        Me.lblCuAuNr7.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr7.Text = "7."
        '
        'txtCuAuTitle7
        '
        Me.txtCuAuTitle7.Location = New System.Drawing.Point(40, 204)
        Me.txtCuAuTitle7.Name = "txtCuAuTitle7"
        Me.txtCuAuTitle7.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle7.TabIndex = 13
        '
        'txtCuAuArtist7
        '
        Me.txtCuAuArtist7.Location = New System.Drawing.Point(320, 204)
        Me.txtCuAuArtist7.Name = "txtCuAuArtist7"
        Me.txtCuAuArtist7.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist7.TabIndex = 14
        '
        'lblCuAuNr8
        '
        Me.lblCuAuNr8.AutoSize = True
        Me.lblCuAuNr8.Location = New System.Drawing.Point(10, 231)
        Me.lblCuAuNr8.Name = "lblCuAuNr8"
        Me.lblCuAuNr8.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr8.Text = "8."
        '
        'txtCuAuTitle8
        '
        Me.txtCuAuTitle8.Location = New System.Drawing.Point(40, 228)
        Me.txtCuAuTitle8.Name = "txtCuAuTitle8"
        Me.txtCuAuTitle8.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle8.TabIndex = 15
        '
        'txtCuAuArtist8
        '
        Me.txtCuAuArtist8.Location = New System.Drawing.Point(320, 228)
        Me.txtCuAuArtist8.Name = "txtCuAuArtist8"
        Me.txtCuAuArtist8.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist8.TabIndex = 16
        '
        'lblCuAuNr9
        '
        Me.lblCuAuNr9.AutoSize = True
        Me.lblCuAuNr9.Location = New System.Drawing.Point(10, 255)
        Me.lblCuAuNr9.Name = "lblCuAuNr9"
        Me.lblCuAuNr9.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr9.Text = "9."
        '
        'txtCuAuTitle9
        '
        Me.txtCuAuTitle9.Location = New System.Drawing.Point(40, 252)
        Me.txtCuAuTitle9.Name = "txtCuAuTitle9"
        Me.txtCuAuTitle9.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle9.TabIndex = 17
        '
        'txtCuAuArtist9
        '
        Me.txtCuAuArtist9.Location = New System.Drawing.Point(320, 252)
        Me.txtCuAuArtist9.Name = "txtCuAuArtist9"
        Me.txtCuAuArtist9.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist9.TabIndex = 18
        '
        'lblCuAuNr10
        '
        Me.lblCuAuNr10.AutoSize = True
        Me.lblCuAuNr10.Location = New System.Drawing.Point(10, 279)
        Me.lblCuAuNr10.Name = "lblCuAuNr10"
        Me.lblCuAuNr10.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr10.Text = "10."
        '
        'txtCuAuTitle10
        '
        Me.txtCuAuTitle10.Location = New System.Drawing.Point(40, 276)
        Me.txtCuAuTitle10.Name = "txtCuAuTitle10"
        Me.txtCuAuTitle10.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle10.TabIndex = 19
        '
        'txtCuAuArtist10
        '
        Me.txtCuAuArtist10.Location = New System.Drawing.Point(320, 276)
        Me.txtCuAuArtist10.Name = "txtCuAuArtist10"
        Me.txtCuAuArtist10.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist10.TabIndex = 20
        '
        'lblCuAuNr11
        '
        Me.lblCuAuNr11.AutoSize = True
        Me.lblCuAuNr11.Location = New System.Drawing.Point(10, 303)
        Me.lblCuAuNr11.Name = "lblCuAuNr11"
        Me.lblCuAuNr11.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr11.Text = "11."
        '
        'txtCuAuTitle11
        '
        Me.txtCuAuTitle11.Location = New System.Drawing.Point(40, 300)
        Me.txtCuAuTitle11.Name = "txtCuAuTitle11"
        Me.txtCuAuTitle11.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle11.TabIndex = 21
        '
        'txtCuAuArtist11
        '
        Me.txtCuAuArtist11.Location = New System.Drawing.Point(320, 300)
        Me.txtCuAuArtist11.Name = "txtCuAuArtist11"
        Me.txtCuAuArtist11.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist11.TabIndex = 22
        '
        'lblCuAuNr12
        '
        Me.lblCuAuNr12.AutoSize = True
        Me.lblCuAuNr12.Location = New System.Drawing.Point(10, 327)
        Me.lblCuAuNr12.Name = "lblCuAuNr12"
        Me.lblCuAuNr12.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr12.Text = "12."
        '
        'txtCuAuTitle12
        '
        Me.txtCuAuTitle12.Location = New System.Drawing.Point(40, 324)
        Me.txtCuAuTitle12.Name = "txtCuAuTitle12"
        Me.txtCuAuTitle12.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle12.TabIndex = 23
        '
        'txtCuAuArtist12
        '
        Me.txtCuAuArtist12.Location = New System.Drawing.Point(320, 324)
        Me.txtCuAuArtist12.Name = "txtCuAuArtist12"
        Me.txtCuAuArtist12.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist12.TabIndex = 24
        '
        'lblCuAuNr13
        '
        Me.lblCuAuNr13.AutoSize = True
        Me.lblCuAuNr13.Location = New System.Drawing.Point(10, 351)
        Me.lblCuAuNr13.Name = "lblCuAuNr13"
        Me.lblCuAuNr13.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr13.Text = "13."
        '
        'txtCuAuTitle13
        '
        Me.txtCuAuTitle13.Location = New System.Drawing.Point(40, 348)
        Me.txtCuAuTitle13.Name = "txtCuAuTitle13"
        Me.txtCuAuTitle13.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle13.TabIndex = 25
        '
        'txtCuAuArtist13
        '
        Me.txtCuAuArtist13.Location = New System.Drawing.Point(320, 348)
        Me.txtCuAuArtist13.Name = "txtCuAuArtist13"
        Me.txtCuAuArtist13.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist13.TabIndex = 26
        '
        'lblCuAuNr14
        '
        Me.lblCuAuNr14.AutoSize = True
        Me.lblCuAuNr14.Location = New System.Drawing.Point(10, 375)
        Me.lblCuAuNr14.Name = "lblCuAuNr14"
        Me.lblCuAuNr14.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr14.Text = "14."
        '
        'txtCuAuTitle14
        '
        Me.txtCuAuTitle14.Location = New System.Drawing.Point(40, 372)
        Me.txtCuAuTitle14.Name = "txtCuAuTitle14"
        Me.txtCuAuTitle14.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle14.TabIndex = 27
        '
        'txtCuAuArtist14
        '
        Me.txtCuAuArtist14.Location = New System.Drawing.Point(320, 372)
        Me.txtCuAuArtist14.Name = "txtCuAuArtist14"
        Me.txtCuAuArtist14.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist14.TabIndex = 28
        '
        'lblCuAuNr15
        '
        Me.lblCuAuNr15.AutoSize = True
        Me.lblCuAuNr15.Location = New System.Drawing.Point(10, 399)
        Me.lblCuAuNr15.Name = "lblCuAuNr15"
        Me.lblCuAuNr15.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr15.Text = "15."
        '
        'txtCuAuTitle15
        '
        Me.txtCuAuTitle15.Location = New System.Drawing.Point(40, 396)
        Me.txtCuAuTitle15.Name = "txtCuAuTitle15"
        Me.txtCuAuTitle15.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle15.TabIndex = 29
        '
        'txtCuAuArtist15
        '
        Me.txtCuAuArtist15.Location = New System.Drawing.Point(320, 396)
        Me.txtCuAuArtist15.Name = "txtCuAuArtist15"
        Me.txtCuAuArtist15.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist15.TabIndex = 30
        '
        'lblCuAuNr16
        '
        Me.lblCuAuNr16.AutoSize = True
        Me.lblCuAuNr16.Location = New System.Drawing.Point(10, 423)
        Me.lblCuAuNr16.Name = "lblCuAuNr16"
        Me.lblCuAuNr16.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr16.Text = "16."
        '
        'txtCuAuTitle16
        '
        Me.txtCuAuTitle16.Location = New System.Drawing.Point(40, 420)
        Me.txtCuAuTitle16.Name = "txtCuAuTitle16"
        Me.txtCuAuTitle16.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle16.TabIndex = 31
        '
        'txtCuAuArtist16
        '
        Me.txtCuAuArtist16.Location = New System.Drawing.Point(320, 420)
        Me.txtCuAuArtist16.Name = "txtCuAuArtist16"
        Me.txtCuAuArtist16.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist16.TabIndex = 32
        '
        'lblCuAuNr17
        '
        Me.lblCuAuNr17.AutoSize = True
        Me.lblCuAuNr17.Location = New System.Drawing.Point(10, 447)
        Me.lblCuAuNr17.Name = "lblCuAuNr17"
        Me.lblCuAuNr17.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr17.Text = "17."
        '
        'txtCuAuTitle17
        '
        Me.txtCuAuTitle17.Location = New System.Drawing.Point(40, 444)
        Me.txtCuAuTitle17.Name = "txtCuAuTitle17"
        Me.txtCuAuTitle17.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle17.TabIndex = 33
        '
        'txtCuAuArtist17
        '
        Me.txtCuAuArtist17.Location = New System.Drawing.Point(320, 444)
        Me.txtCuAuArtist17.Name = "txtCuAuArtist17"
        Me.txtCuAuArtist17.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist17.TabIndex = 34
        '
        'lblCuAuNr18
        '
        Me.lblCuAuNr18.AutoSize = True
        Me.lblCuAuNr18.Location = New System.Drawing.Point(10, 471)
        Me.lblCuAuNr18.Name = "lblCuAuNr18"
        Me.lblCuAuNr18.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr18.Text = "18."
        '
        'txtCuAuTitle18
        '
        Me.txtCuAuTitle18.Location = New System.Drawing.Point(40, 468)
        Me.txtCuAuTitle18.Name = "txtCuAuTitle18"
        Me.txtCuAuTitle18.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle18.TabIndex = 35
        '
        'txtCuAuArtist18
        '
        Me.txtCuAuArtist18.Location = New System.Drawing.Point(320, 468)
        Me.txtCuAuArtist18.Name = "txtCuAuArtist18"
        Me.txtCuAuArtist18.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist18.TabIndex = 36
        '
        'lblCuAuNr19
        '
        Me.lblCuAuNr19.AutoSize = True
        Me.lblCuAuNr19.Location = New System.Drawing.Point(10, 495)
        Me.lblCuAuNr19.Name = "lblCuAuNr19"
        Me.lblCuAuNr19.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr19.Text = "19."
        '
        'txtCuAuTitle19
        '
        Me.txtCuAuTitle19.Location = New System.Drawing.Point(40, 492)
        Me.txtCuAuTitle19.Name = "txtCuAuTitle19"
        Me.txtCuAuTitle19.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle19.TabIndex = 37
        '
        'txtCuAuArtist19
        '
        Me.txtCuAuArtist19.Location = New System.Drawing.Point(320, 492)
        Me.txtCuAuArtist19.Name = "txtCuAuArtist19"
        Me.txtCuAuArtist19.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist19.TabIndex = 38
        '
        'lblCuAuNr20
        '
        Me.lblCuAuNr20.AutoSize = True
        Me.lblCuAuNr20.Location = New System.Drawing.Point(10, 519)
        Me.lblCuAuNr20.Name = "lblCuAuNr20"
        Me.lblCuAuNr20.Size = New System.Drawing.Size(19, 13)
        Me.lblCuAuNr20.Text = "20."
        '
        'txtCuAuTitle20
        '
        Me.txtCuAuTitle20.Location = New System.Drawing.Point(40, 516)
        Me.txtCuAuTitle20.Name = "txtCuAuTitle20"
        Me.txtCuAuTitle20.Size = New System.Drawing.Size(270, 20)
        Me.txtCuAuTitle20.TabIndex = 39
        '
        'txtCuAuArtist20
        '
        Me.txtCuAuArtist20.Location = New System.Drawing.Point(320, 516)
        Me.txtCuAuArtist20.Name = "txtCuAuArtist20"
        Me.txtCuAuArtist20.Size = New System.Drawing.Size(284, 20)
        Me.txtCuAuArtist20.TabIndex = 40
        '
        'lblCuAuComments
        '
        Me.lblCuAuComments.AutoSize = True
        Me.lblCuAuComments.Location = New System.Drawing.Point(10, 546)
        Me.lblCuAuComments.Name = "lblCuAuComments"
        Me.lblCuAuComments.Size = New System.Drawing.Size(59, 13)
        Me.lblCuAuComments.Text = "Comments:"
        '
        'txtCuAuComments
        '
        Me.txtCuAuComments.Location = New System.Drawing.Point(80, 543)
        Me.txtCuAuComments.Multiline = True
        Me.txtCuAuComments.Name = "txtCuAuComments"
        Me.txtCuAuComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCuAuComments.Size = New System.Drawing.Size(524, 50)
        Me.txtCuAuComments.TabIndex = 41
        '
        'lblCuAuIDDesc
        '
        Me.lblCuAuIDDesc.AutoSize = True
        Me.lblCuAuIDDesc.Location = New System.Drawing.Point(10, 604)
        Me.lblCuAuIDDesc.Name = "lblCuAuIDDesc"
        Me.lblCuAuIDDesc.Size = New System.Drawing.Size(61, 13)
        Me.lblCuAuIDDesc.Text = "Record ID:"
        '
        'lblCuAuCassID
        '
        Me.lblCuAuCassID.AutoSize = True
        Me.lblCuAuCassID.Location = New System.Drawing.Point(80, 604)
        Me.lblCuAuCassID.Name = "lblCuAuCassID"
        Me.lblCuAuCassID.Size = New System.Drawing.Size(0, 13)
        '
        'pbCuViCass
        '
        Me.pbCuViCass.BackgroundImage = Global.SyvoRix.My.Resources.Resources.cassette_video_32
        Me.pbCuViCass.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCuViCass.Location = New System.Drawing.Point(6, 6)
        Me.pbCuViCass.Name = "pbCuViCass"
        Me.pbCuViCass.Size = New System.Drawing.Size(32, 32)
        Me.pbCuViCass.TabStop = False
        '
        'lblCuViHeading
        '
        Me.lblCuViHeading.AutoSize = True
        Me.lblCuViHeading.Location = New System.Drawing.Point(44, 15)
        Me.lblCuViHeading.Name = "lblCuViHeading"
        Me.lblCuViHeading.Size = New System.Drawing.Size(50, 13)
        Me.lblCuViHeading.Text = "Heading:"
        '
        'txtCuViHeading
        '
        Me.txtCuViHeading.Location = New System.Drawing.Point(100, 12)
        Me.txtCuViHeading.Name = "txtCuViHeading"
        Me.txtCuViHeading.Size = New System.Drawing.Size(440, 20)
        Me.txtCuViHeading.TabIndex = 0
        '
        'btnCassManViCuCopyFile
        '
        Me.btnCassManViCuCopyFile.BackgroundImage = Global.SyvoRix.My.Resources.Resources.copy_to_file_16
        Me.btnCassManViCuCopyFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCassManViCuCopyFile.Location = New System.Drawing.Point(580, 10)
        Me.btnCassManViCuCopyFile.Name = "btnCassManViCuCopyFile"
        Me.btnCassManViCuCopyFile.Size = New System.Drawing.Size(24, 24)
        Me.btnCassManViCuCopyFile.TabIndex = 43
        Me.btnCassManViCuCopyFile.UseVisualStyleBackColor = True
        '
        'lblCuViTitle
        '
        Me.lblCuViTitle.AutoSize = True
        Me.lblCuViTitle.Location = New System.Drawing.Point(40, 44)
        Me.lblCuViTitle.Name = "lblCuViTitle"
        Me.lblCuViTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblCuViTitle.Text = "Title"
        '
        'lblCuViArtist
        '
        Me.lblCuViArtist.AutoSize = True
        Me.lblCuViArtist.Location = New System.Drawing.Point(320, 44)
        Me.lblCuViArtist.Name = "lblCuViArtist"
        Me.lblCuViArtist.Size = New System.Drawing.Size(30, 13)
        Me.lblCuViArtist.Text = "Artist"
        '
        'lblCuViNr1
        '
        Me.lblCuViNr1.AutoSize = True
        Me.lblCuViNr1.Location = New System.Drawing.Point(10, 63)
        Me.lblCuViNr1.Name = "lblCuViNr1"
        Me.lblCuViNr1.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr1.Text = "1."
        '
        'txtCuViTitle1
        '
        Me.txtCuViTitle1.Location = New System.Drawing.Point(40, 60)
        Me.txtCuViTitle1.Name = "txtCuViTitle1"
        Me.txtCuViTitle1.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle1.TabIndex = 1
        '
        'txtCuViArtist1
        '
        Me.txtCuViArtist1.Location = New System.Drawing.Point(320, 60)
        Me.txtCuViArtist1.Name = "txtCuViArtist1"
        Me.txtCuViArtist1.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist1.TabIndex = 2
        '
        'lblCuViNr2
        '
        Me.lblCuViNr2.AutoSize = True
        Me.lblCuViNr2.Location = New System.Drawing.Point(10, 87)
        Me.lblCuViNr2.Name = "lblCuViNr2"
        Me.lblCuViNr2.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr2.Text = "2."
        '
        'txtCuViTitle2
        '
        Me.txtCuViTitle2.Location = New System.Drawing.Point(40, 84)
        Me.txtCuViTitle2.Name = "txtCuViTitle2"
        Me.txtCuViTitle2.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle2.TabIndex = 3
        '
        'txtCuViArtist2
        '
        Me.txtCuViArtist2.Location = New System.Drawing.Point(320, 84)
        Me.txtCuViArtist2.Name = "txtCuViArtist2"
        Me.txtCuViArtist2.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist2.TabIndex = 4
        '
        'lblCuViNr3
        '
        Me.lblCuViNr3.AutoSize = True
        Me.lblCuViNr3.Location = New System.Drawing.Point(10, 111)
        Me.lblCuViNr3.Name = "lblCuViNr3"
        Me.lblCuViNr3.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr3.Text = "3."
        '
        'txtCuViTitle3
        '
        Me.txtCuViTitle3.Location = New System.Drawing.Point(40, 108)
        Me.txtCuViTitle3.Name = "txtCuViTitle3"
        Me.txtCuViTitle3.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle3.TabIndex = 5
        '
        'txtCuViArtist3
        '
        Me.txtCuViArtist3.Location = New System.Drawing.Point(320, 108)
        Me.txtCuViArtist3.Name = "txtCuViArtist3"
        Me.txtCuViArtist3.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist3.TabIndex = 6
        '
        'lblCuViNr4
        '
        Me.lblCuViNr4.AutoSize = True
        Me.lblCuViNr4.Location = New System.Drawing.Point(10, 135)
        Me.lblCuViNr4.Name = "lblCuViNr4"
        Me.lblCuViNr4.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr4.Text = "4."
        '
        'txtCuViTitle4
        '
        Me.txtCuViTitle4.Location = New System.Drawing.Point(40, 132)
        Me.txtCuViTitle4.Name = "txtCuViTitle4"
        Me.txtCuViTitle4.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle4.TabIndex = 7
        '
        'txtCuViArtist4
        '
        Me.txtCuViArtist4.Location = New System.Drawing.Point(320, 132)
        Me.txtCuViArtist4.Name = "txtCuViArtist4"
        Me.txtCuViArtist4.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist4.TabIndex = 8
        '
        'lblCuViNr5
        '
        Me.lblCuViNr5.AutoSize = True
        Me.lblCuViNr5.Location = New System.Drawing.Point(10, 159)
        Me.lblCuViNr5.Name = "lblCuViNr5"
        Me.lblCuViNr5.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr5.Text = "5."
        '
        'txtCuViTitle5
        '
        Me.txtCuViTitle5.Location = New System.Drawing.Point(40, 156)
        Me.txtCuViTitle5.Name = "txtCuViTitle5"
        Me.txtCuViTitle5.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle5.TabIndex = 9
        '
        'txtCuViArtist5
        '
        Me.txtCuViArtist5.Location = New System.Drawing.Point(320, 156)
        Me.txtCuViArtist5.Name = "txtCuViArtist5"
        Me.txtCuViArtist5.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist5.TabIndex = 10
        '
        'lblCuViNr6
        '
        Me.lblCuViNr6.AutoSize = True
        Me.lblCuViNr6.Location = New System.Drawing.Point(10, 183)
        Me.lblCuViNr6.Name = "lblCuViNr6"
        Me.lblCuViNr6.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr6.Text = "6."
        '
        'txtCuViTitle6
        '
        Me.txtCuViTitle6.Location = New System.Drawing.Point(40, 180)
        Me.txtCuViTitle6.Name = "txtCuViTitle6"
        Me.txtCuViTitle6.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle6.TabIndex = 11
        '
        'txtCuViArtist6
        '
        Me.txtCuViArtist6.Location = New System.Drawing.Point(320, 180)
        Me.txtCuViArtist6.Name = "txtCuViArtist6"
        Me.txtCuViArtist6.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist6.TabIndex = 12
        '
        'lblCuViNr7
        '
        Me.lblCuViNr7.AutoSize = True
        Me.lblCuViNr7.Location = New System.Drawing.Point(10, 207)
        Me.lblCuViNr7.Name = "lblCuViNr7"
        Me.lblCuViNr7.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr7.Text = "7."
        '
        'txtCuViTitle7
        '
        Me.txtCuViTitle7.Location = New System.Drawing.Point(40, 204)
        Me.txtCuViTitle7.Name = "txtCuViTitle7"
        Me.txtCuViTitle7.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle7.TabIndex = 13
        '
        'txtCuViArtist7
        '
        Me.txtCuViArtist7.Location = New System.Drawing.Point(320, 204)
        Me.txtCuViArtist7.Name = "txtCuViArtist7"
        Me.txtCuViArtist7.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist7.TabIndex = 14
        '
        'lblCuViNr8
        '
        Me.lblCuViNr8.AutoSize = True
        Me.lblCuViNr8.Location = New System.Drawing.Point(10, 231)
        Me.lblCuViNr8.Name = "lblCuViNr8"
        Me.lblCuViNr8.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr8.Text = "8."
        '
        'txtCuViTitle8
        '
        Me.txtCuViTitle8.Location = New System.Drawing.Point(40, 228)
        Me.txtCuViTitle8.Name = "txtCuViTitle8"
        Me.txtCuViTitle8.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle8.TabIndex = 15
        '
        'txtCuViArtist8
        '
        Me.txtCuViArtist8.Location = New System.Drawing.Point(320, 228)
        Me.txtCuViArtist8.Name = "txtCuViArtist8"
        Me.txtCuViArtist8.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist8.TabIndex = 16
        '
        'lblCuViNr9
        '
        Me.lblCuViNr9.AutoSize = True
        Me.lblCuViNr9.Location = New System.Drawing.Point(10, 255)
        Me.lblCuViNr9.Name = "lblCuViNr9"
        Me.lblCuViNr9.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr9.Text = "9."
        '
        'txtCuViTitle9
        '
        Me.txtCuViTitle9.Location = New System.Drawing.Point(40, 252)
        Me.txtCuViTitle9.Name = "txtCuViTitle9"
        Me.txtCuViTitle9.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle9.TabIndex = 17
        '
        'txtCuViArtist9
        '
        Me.txtCuViArtist9.Location = New System.Drawing.Point(320, 252)
        Me.txtCuViArtist9.Name = "txtCuViArtist9"
        Me.txtCuViArtist9.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist9.TabIndex = 18
        '
        'lblCuViNr10
        '
        Me.lblCuViNr10.AutoSize = True
        Me.lblCuViNr10.Location = New System.Drawing.Point(10, 279)
        Me.lblCuViNr10.Name = "lblCuViNr10"
        Me.lblCuViNr10.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr10.Text = "10."
        '
        'txtCuViTitle10
        '
        Me.txtCuViTitle10.Location = New System.Drawing.Point(40, 276)
        Me.txtCuViTitle10.Name = "txtCuViTitle10"
        Me.txtCuViTitle10.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle10.TabIndex = 19
        '
        'txtCuViArtist10
        '
        Me.txtCuViArtist10.Location = New System.Drawing.Point(320, 276)
        Me.txtCuViArtist10.Name = "txtCuViArtist10"
        Me.txtCuViArtist10.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist10.TabIndex = 20
        '
        'lblCuViNr11
        '
        Me.lblCuViNr11.AutoSize = True
        Me.lblCuViNr11.Location = New System.Drawing.Point(10, 303)
        Me.lblCuViNr11.Name = "lblCuViNr11"
        Me.lblCuViNr11.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr11.Text = "11."
        '
        'txtCuViTitle11
        '
        Me.txtCuViTitle11.Location = New System.Drawing.Point(40, 300)
        Me.txtCuViTitle11.Name = "txtCuViTitle11"
        Me.txtCuViTitle11.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle11.TabIndex = 21
        '
        'txtCuViArtist11
        '
        Me.txtCuViArtist11.Location = New System.Drawing.Point(320, 300)
        Me.txtCuViArtist11.Name = "txtCuViArtist11"
        Me.txtCuViArtist11.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist11.TabIndex = 22
        '
        'lblCuViNr12
        '
        Me.lblCuViNr12.AutoSize = True
        Me.lblCuViNr12.Location = New System.Drawing.Point(10, 327)
        Me.lblCuViNr12.Name = "lblCuViNr12"
        Me.lblCuViNr12.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr12.Text = "12."
        '
        'txtCuViTitle12
        '
        Me.txtCuViTitle12.Location = New System.Drawing.Point(40, 324)
        Me.txtCuViTitle12.Name = "txtCuViTitle12"
        Me.txtCuViTitle12.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle12.TabIndex = 23
        '
        'txtCuViArtist12
        '
        Me.txtCuViArtist12.Location = New System.Drawing.Point(320, 324)
        Me.txtCuViArtist12.Name = "txtCuViArtist12"
        Me.txtCuViArtist12.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist12.TabIndex = 24
        '
        'lblCuViNr13
        '
        Me.lblCuViNr13.AutoSize = True
        Me.lblCuViNr13.Location = New System.Drawing.Point(10, 351)
        Me.lblCuViNr13.Name = "lblCuViNr13"
        Me.lblCuViNr13.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr13.Text = "13."
        '
        'txtCuViTitle13
        '
        Me.txtCuViTitle13.Location = New System.Drawing.Point(40, 348)
        Me.txtCuViTitle13.Name = "txtCuViTitle13"
        Me.txtCuViTitle13.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle13.TabIndex = 25
        '
        'txtCuViArtist13
        '
        Me.txtCuViArtist13.Location = New System.Drawing.Point(320, 348)
        Me.txtCuViArtist13.Name = "txtCuViArtist13"
        Me.txtCuViArtist13.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist13.TabIndex = 26
        '
        'lblCuViNr14
        '
        Me.lblCuViNr14.AutoSize = True
        Me.lblCuViNr14.Location = New System.Drawing.Point(10, 375)
        Me.lblCuViNr14.Name = "lblCuViNr14"
        Me.lblCuViNr14.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr14.Text = "14."
        '
        'txtCuViTitle14
        '
        Me.txtCuViTitle14.Location = New System.Drawing.Point(40, 372)
        Me.txtCuViTitle14.Name = "txtCuViTitle14"
        Me.txtCuViTitle14.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle14.TabIndex = 27
        '
        'txtCuViArtist14
        '
        Me.txtCuViArtist14.Location = New System.Drawing.Point(320, 372)
        Me.txtCuViArtist14.Name = "txtCuViArtist14"
        Me.txtCuViArtist14.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist14.TabIndex = 28
        '
        'lblCuViNr15
        '
        Me.lblCuViNr15.AutoSize = True
        Me.lblCuViNr15.Location = New System.Drawing.Point(10, 399)
        Me.lblCuViNr15.Name = "lblCuViNr15"
        Me.lblCuViNr15.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr15.Text = "15."
        '
        'txtCuViTitle15
        '
        Me.txtCuViTitle15.Location = New System.Drawing.Point(40, 396)
        Me.txtCuViTitle15.Name = "txtCuViTitle15"
        Me.txtCuViTitle15.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle15.TabIndex = 29
        '
        'txtCuViArtist15
        '
        Me.txtCuViArtist15.Location = New System.Drawing.Point(320, 396)
        Me.txtCuViArtist15.Name = "txtCuViArtist15"
        Me.txtCuViArtist15.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist15.TabIndex = 30
        '
        'lblCuViNr16
        '
        Me.lblCuViNr16.AutoSize = True
        Me.lblCuViNr16.Location = New System.Drawing.Point(10, 423)
        Me.lblCuViNr16.Name = "lblCuViNr16"
        Me.lblCuViNr16.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr16.Text = "16."
        '
        'txtCuViTitle16
        '
        Me.txtCuViTitle16.Location = New System.Drawing.Point(40, 420)
        Me.txtCuViTitle16.Name = "txtCuViTitle16"
        Me.txtCuViTitle16.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle16.TabIndex = 31
        '
        'txtCuViArtist16
        '
        Me.txtCuViArtist16.Location = New System.Drawing.Point(320, 420)
        Me.txtCuViArtist16.Name = "txtCuViArtist16"
        Me.txtCuViArtist16.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist16.TabIndex = 32
        '
        'lblCuViNr17
        '
        Me.lblCuViNr17.AutoSize = True
        Me.lblCuViNr17.Location = New System.Drawing.Point(10, 447)
        Me.lblCuViNr17.Name = "lblCuViNr17"
        Me.lblCuViNr17.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr17.Text = "17."
        '
        'txtCuViTitle17
        '
        Me.txtCuViTitle17.Location = New System.Drawing.Point(40, 444)
        Me.txtCuViTitle17.Name = "txtCuViTitle17"
        Me.txtCuViTitle17.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle17.TabIndex = 33
        '
        'txtCuViArtist17
        '
        Me.txtCuViArtist17.Location = New System.Drawing.Point(320, 444)
        Me.txtCuViArtist17.Name = "txtCuViArtist17"
        Me.txtCuViArtist17.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist17.TabIndex = 34
        '
        'lblCuViNr18
        '
        Me.lblCuViNr18.AutoSize = True
        Me.lblCuViNr18.Location = New System.Drawing.Point(10, 471)
        Me.lblCuViNr18.Name = "lblCuViNr18"
        Me.lblCuViNr18.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr18.Text = "18."
        '
        'txtCuViTitle18
        '
        Me.txtCuViTitle18.Location = New System.Drawing.Point(40, 468)
        Me.txtCuViTitle18.Name = "txtCuViTitle18"
        Me.txtCuViTitle18.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle18.TabIndex = 35
        '
        'txtCuViArtist18
        '
        Me.txtCuViArtist18.Location = New System.Drawing.Point(320, 468)
        Me.txtCuViArtist18.Name = "txtCuViArtist18"
        Me.txtCuViArtist18.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist18.TabIndex = 36
        '
        'lblCuViNr19
        '
        Me.lblCuViNr19.AutoSize = True
        Me.lblCuViNr19.Location = New System.Drawing.Point(10, 495)
        Me.lblCuViNr19.Name = "lblCuViNr19"
        Me.lblCuViNr19.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr19.Text = "19."
        '
        'txtCuViTitle19
        '
        Me.txtCuViTitle19.Location = New System.Drawing.Point(40, 492)
        Me.txtCuViTitle19.Name = "txtCuViTitle19"
        Me.txtCuViTitle19.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle19.TabIndex = 37
        '
        'txtCuViArtist19
        '
        Me.txtCuViArtist19.Location = New System.Drawing.Point(320, 492)
        Me.txtCuViArtist19.Name = "txtCuViArtist19"
        Me.txtCuViArtist19.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist19.TabIndex = 38
        '
        'lblCuViNr20
        '
        Me.lblCuViNr20.AutoSize = True
        Me.lblCuViNr20.Location = New System.Drawing.Point(10, 519)
        Me.lblCuViNr20.Name = "lblCuViNr20"
        Me.lblCuViNr20.Size = New System.Drawing.Size(19, 13)
        Me.lblCuViNr20.Text = "20."
        '
        'txtCuViTitle20
        '
        Me.txtCuViTitle20.Location = New System.Drawing.Point(40, 516)
        Me.txtCuViTitle20.Name = "txtCuViTitle20"
        Me.txtCuViTitle20.Size = New System.Drawing.Size(270, 20)
        Me.txtCuViTitle20.TabIndex = 39
        '
        'txtCuViArtist20
        '
        Me.txtCuViArtist20.Location = New System.Drawing.Point(320, 516)
        Me.txtCuViArtist20.Name = "txtCuViArtist20"
        Me.txtCuViArtist20.Size = New System.Drawing.Size(284, 20)
        Me.txtCuViArtist20.TabIndex = 40
        '
        'lblCuViComments
        '
        Me.lblCuViComments.AutoSize = True
        Me.lblCuViComments.Location = New System.Drawing.Point(10, 546)
        Me.lblCuViComments.Name = "lblCuViComments"
        Me.lblCuViComments.Size = New System.Drawing.Size(59, 13)
        Me.lblCuViComments.Text = "Comments:"
        '
        'txtCuViComments
        '
        Me.txtCuViComments.Location = New System.Drawing.Point(80, 543)
        Me.txtCuViComments.Multiline = True
        Me.txtCuViComments.Name = "txtCuViComments"
        Me.txtCuViComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCuViComments.Size = New System.Drawing.Size(524, 50)
        Me.txtCuViComments.TabIndex = 41
        '
        'lblCuViIDDesc
        '
        Me.lblCuViIDDesc.AutoSize = True
        Me.lblCuViIDDesc.Location = New System.Drawing.Point(10, 604)
        Me.lblCuViIDDesc.Name = "lblCuViIDDesc"
        Me.lblCuViIDDesc.Size = New System.Drawing.Size(61, 13)
        Me.lblCuViIDDesc.Text = "Record ID:"
        '
        'lblCuViCassID
        '
        Me.lblCuViCassID.AutoSize = True
        Me.lblCuViCassID.Location = New System.Drawing.Point(80, 604)
        Me.lblCuViCassID.Name = "lblCuViCassID"
        Me.lblCuViCassID.Size = New System.Drawing.Size(0, 13)
        '
        'btnCassManAddNew
        '
        Me.btnCassManAddNew.Location = New System.Drawing.Point(385, 669)
        Me.btnCassManAddNew.Name = "btnCassManAddNew"
        Me.btnCassManAddNew.Size = New System.Drawing.Size(75, 23)
        Me.btnCassManAddNew.TabIndex = 1
        Me.btnCassManAddNew.Text = "Add New"
        Me.btnCassManAddNew.UseVisualStyleBackColor = True
        '
        'btnCassManUpdate
        '
        Me.btnCassManUpdate.Location = New System.Drawing.Point(466, 669)
        Me.btnCassManUpdate.Name = "btnCassManUpdate"
        Me.btnCassManUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnCassManUpdate.TabIndex = 2
        Me.btnCassManUpdate.Text = "Update"
        Me.btnCassManUpdate.UseVisualStyleBackColor = True
        '
        'btnCassManClose
        '
        Me.btnCassManClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCassManClose.Location = New System.Drawing.Point(547, 669)
        Me.btnCassManClose.Name = "btnCassManClose"
        Me.btnCassManClose.Size = New System.Drawing.Size(75, 23)
        Me.btnCassManClose.TabIndex = 3
        Me.btnCassManClose.Text = "Close"
        Me.btnCassManClose.UseVisualStyleBackColor = True
        '
        'frmCassetteManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCassManClose
        Me.ClientSize = New System.Drawing.Size(634, 700)
        Me.Controls.Add(Me.btnCassManClose)
        Me.Controls.Add(Me.btnCassManUpdate)
        Me.Controls.Add(Me.btnCassManAddNew)
        Me.Controls.Add(Me.tcCassetteManager)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCassetteManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custom Cassette Manager"
        Me.tcCassetteManager.ResumeLayout(False)
        Me.tpCassAudCus.ResumeLayout(False)
        Me.tpCassAudCus.PerformLayout()
        Me.tpCassVidCus.ResumeLayout(False)
        Me.tpCassVidCus.PerformLayout()
        CType(Me.pbCuAuCass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCuViCass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcCassetteManager As System.Windows.Forms.TabControl
    Friend WithEvents tpCassAudCus As System.Windows.Forms.TabPage
    Friend WithEvents tpCassVidCus As System.Windows.Forms.TabPage
    Friend WithEvents pbCuAuCass As System.Windows.Forms.PictureBox
    Friend WithEvents lblCuAuHeading As System.Windows.Forms.Label
    Friend WithEvents txtCuAuHeading As System.Windows.Forms.TextBox
    Friend WithEvents btnCassManAuCuCopyFile As System.Windows.Forms.Button
    Friend WithEvents lblCuAuTitle As System.Windows.Forms.Label
    Friend WithEvents lblCuAuArtist As System.Windows.Forms.Label
    Friend WithEvents lblCuAuNr1 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr2 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr3 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr4 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr5 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist5 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr6 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist6 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr7 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist7 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr8 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist8 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr9 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle9 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist9 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr10 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist10 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr11 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle11 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist11 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr12 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle12 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist12 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr13 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle13 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist13 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr14 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle14 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist14 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr15 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle15 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist15 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr16 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle16 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist16 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr17 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle17 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist17 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr18 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle18 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist18 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr19 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle19 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist19 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuNr20 As System.Windows.Forms.Label
    Friend WithEvents txtCuAuTitle20 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuAuArtist20 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuComments As System.Windows.Forms.Label
    Friend WithEvents txtCuAuComments As System.Windows.Forms.TextBox
    Friend WithEvents lblCuAuIDDesc As System.Windows.Forms.Label
    Friend WithEvents lblCuAuCassID As System.Windows.Forms.Label
    Friend WithEvents pbCuViCass As System.Windows.Forms.PictureBox
    Friend WithEvents lblCuViHeading As System.Windows.Forms.Label
    Friend WithEvents txtCuViHeading As System.Windows.Forms.TextBox
    Friend WithEvents btnCassManViCuCopyFile As System.Windows.Forms.Button
    Friend WithEvents lblCuViTitle As System.Windows.Forms.Label
    Friend WithEvents lblCuViArtist As System.Windows.Forms.Label
    Friend WithEvents lblCuViNr1 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr2 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist2 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr3 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist3 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr4 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist4 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr5 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist5 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr6 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist6 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr7 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist7 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr8 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist8 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr9 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle9 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist9 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr10 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist10 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr11 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle11 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist11 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr12 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle12 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist12 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr13 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle13 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist13 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr14 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle14 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist14 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr15 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle15 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist15 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr16 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle16 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist16 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr17 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle17 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist17 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr18 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle18 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist18 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr19 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle19 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist19 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViNr20 As System.Windows.Forms.Label
    Friend WithEvents txtCuViTitle20 As System.Windows.Forms.TextBox
    Friend WithEvents txtCuViArtist20 As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViComments As System.Windows.Forms.Label
    Friend WithEvents txtCuViComments As System.Windows.Forms.TextBox
    Friend WithEvents lblCuViIDDesc As System.Windows.Forms.Label
    Friend WithEvents lblCuViCassID As System.Windows.Forms.Label
    Friend WithEvents btnCassManAddNew As System.Windows.Forms.Button
    Friend WithEvents btnCassManUpdate As System.Windows.Forms.Button
    Friend WithEvents btnCassManClose As System.Windows.Forms.Button
    Friend WithEvents ToolTipCassMan As System.Windows.Forms.ToolTip
    Friend WithEvents FolderBrowserDialogCassMan As System.Windows.Forms.FolderBrowserDialog
End Class
