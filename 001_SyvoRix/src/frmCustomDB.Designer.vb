<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomDB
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
        Me.pnlCustomDB = New System.Windows.Forms.Panel
        Me.lblCDBSelect = New System.Windows.Forms.Label
        Me.cbCDBSelect = New System.Windows.Forms.ComboBox
        Me.pbCDBIcon = New System.Windows.Forms.PictureBox
        Me.btnCDBIconSelect = New System.Windows.Forms.Button
        Me.btnCDBIconRemove = New System.Windows.Forms.Button
        Me.checkCDBIconUseForAll = New System.Windows.Forms.CheckBox
        Me.lblCDBCreate = New System.Windows.Forms.Label
        Me.lblCDBName = New System.Windows.Forms.Label
        Me.txtCDBName = New System.Windows.Forms.TextBox
        Me.lblCDBColName = New System.Windows.Forms.Label
        Me.txtCDBColName = New System.Windows.Forms.TextBox
        Me.btnCDBAddCol = New System.Windows.Forms.Button
        Me.dgvCDBCreate = New System.Windows.Forms.DataGridView
        Me.colCDBColName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.checkCDBColDataEdit = New System.Windows.Forms.CheckBox
        Me.btnCDBColDataDelete = New System.Windows.Forms.Button
        Me.btnCDBCreate = New System.Windows.Forms.Button
        Me.ToolStripCustomDB = New System.Windows.Forms.ToolStrip
        Me.tsbCDBSpace1 = New System.Windows.Forms.ToolStripButton
        Me.tsbCDBSpace2 = New System.Windows.Forms.ToolStripButton
        Me.tslCDBMain = New System.Windows.Forms.ToolStripLabel
        Me.tsbCDBClose = New System.Windows.Forms.ToolStripButton
        Me.tssbCDBRecords = New System.Windows.Forms.ToolStripSplitButton
        Me.tsmiCDBRecAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCDBRecEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCDBRecDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.tssbCDBEdit = New System.Windows.Forms.ToolStripSplitButton
        Me.tsmiCDBNew = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCDBRename = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCDBDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStripCustomDB = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CDBCloseTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustDBNewTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.CDBRenameTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.CDBDeleteTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.RecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CDBRecAddTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.CDBRecEditTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.CDBRecDeleteTSMI = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialogCDB = New System.Windows.Forms.OpenFileDialog
        Me.pnlCustomDB.SuspendLayout()
        CType(Me.pbCDBIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCDBCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripCustomDB.SuspendLayout()
        Me.MenuStripCustomDB.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCustomDB
        '
        Me.pnlCustomDB.BackColor = System.Drawing.Color.Silver
        Me.pnlCustomDB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCustomDB.Controls.Add(Me.lblCDBSelect)
        Me.pnlCustomDB.Controls.Add(Me.cbCDBSelect)
        Me.pnlCustomDB.Controls.Add(Me.pbCDBIcon)
        Me.pnlCustomDB.Controls.Add(Me.btnCDBIconSelect)
        Me.pnlCustomDB.Controls.Add(Me.btnCDBIconRemove)
        Me.pnlCustomDB.Controls.Add(Me.checkCDBIconUseForAll)
        Me.pnlCustomDB.Controls.Add(Me.lblCDBCreate)
        Me.pnlCustomDB.Controls.Add(Me.lblCDBName)
        Me.pnlCustomDB.Controls.Add(Me.txtCDBName)
        Me.pnlCustomDB.Controls.Add(Me.lblCDBColName)
        Me.pnlCustomDB.Controls.Add(Me.txtCDBColName)
        Me.pnlCustomDB.Controls.Add(Me.btnCDBAddCol)
        Me.pnlCustomDB.Controls.Add(Me.dgvCDBCreate)
        Me.pnlCustomDB.Controls.Add(Me.checkCDBColDataEdit)
        Me.pnlCustomDB.Controls.Add(Me.btnCDBColDataDelete)
        Me.pnlCustomDB.Controls.Add(Me.btnCDBCreate)
        Me.pnlCustomDB.Location = New System.Drawing.Point(-3, 88)
        Me.pnlCustomDB.Name = "pnlCustomDB"
        Me.pnlCustomDB.Size = New System.Drawing.Size(480, 434)
        Me.pnlCustomDB.TabIndex = 0
        '
        'lblCDBSelect
        '
        Me.lblCDBSelect.AutoSize = True
        Me.lblCDBSelect.Location = New System.Drawing.Point(15, 15)
        Me.lblCDBSelect.Name = "lblCDBSelect"
        Me.lblCDBSelect.Size = New System.Drawing.Size(130, 13)
        Me.lblCDBSelect.TabIndex = 0
        Me.lblCDBSelect.Text = "Select a database to open:"
        '
        'cbCDBSelect
        '
        Me.cbCDBSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCDBSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCDBSelect.ForeColor = System.Drawing.Color.MediumBlue
        Me.cbCDBSelect.FormattingEnabled = True
        Me.cbCDBSelect.Location = New System.Drawing.Point(15, 35)
        Me.cbCDBSelect.Name = "cbCDBSelect"
        Me.cbCDBSelect.Size = New System.Drawing.Size(260, 23)
        Me.cbCDBSelect.TabIndex = 1
        '
        'pbCDBIcon
        '
        Me.pbCDBIcon.BackColor = System.Drawing.SystemColors.Window
        Me.pbCDBIcon.BackgroundImage = My.Resources.Resources.Database_custom_48
        Me.pbCDBIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pbCDBIcon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCDBIcon.Location = New System.Drawing.Point(290, 15)
        Me.pbCDBIcon.Name = "pbCDBIcon"
        Me.pbCDBIcon.Size = New System.Drawing.Size(60, 60)
        Me.pbCDBIcon.TabIndex = 2
        Me.pbCDBIcon.TabStop = False
        '
        'btnCDBIconSelect
        '
        Me.btnCDBIconSelect.Location = New System.Drawing.Point(360, 15)
        Me.btnCDBIconSelect.Name = "btnCDBIconSelect"
        Me.btnCDBIconSelect.Size = New System.Drawing.Size(100, 23)
        Me.btnCDBIconSelect.TabIndex = 3
        Me.btnCDBIconSelect.Text = "Select Icon..."
        Me.btnCDBIconSelect.UseVisualStyleBackColor = True
        '
        'btnCDBIconRemove
        '
        Me.btnCDBIconRemove.Enabled = False
        Me.btnCDBIconRemove.Location = New System.Drawing.Point(360, 45)
        Me.btnCDBIconRemove.Name = "btnCDBIconRemove"
        Me.btnCDBIconRemove.Size = New System.Drawing.Size(100, 23)
        Me.btnCDBIconRemove.TabIndex = 4
        Me.btnCDBIconRemove.Text = "Remove Icon"
        Me.btnCDBIconRemove.UseVisualStyleBackColor = True
        '
        'checkCDBIconUseForAll
        '
        Me.checkCDBIconUseForAll.AutoSize = True
        Me.checkCDBIconUseForAll.Enabled = False
        Me.checkCDBIconUseForAll.Location = New System.Drawing.Point(290, 82)
        Me.checkCDBIconUseForAll.Name = "checkCDBIconUseForAll"
        Me.checkCDBIconUseForAll.Size = New System.Drawing.Size(170, 17)
        Me.checkCDBIconUseForAll.TabIndex = 5
        Me.checkCDBIconUseForAll.Text = "Use this icon for all databases"
        Me.checkCDBIconUseForAll.UseVisualStyleBackColor = True
        '
        'lblCDBCreate
        '
        Me.lblCDBCreate.AutoSize = True
        Me.lblCDBCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDBCreate.Location = New System.Drawing.Point(15, 115)
        Me.lblCDBCreate.Name = "lblCDBCreate"
        Me.lblCDBCreate.Size = New System.Drawing.Size(140, 13)
        Me.lblCDBCreate.TabIndex = 6
        Me.lblCDBCreate.Text = "Create a new database"
        '
        'lblCDBName
        '
        Me.lblCDBName.AutoSize = True
        Me.lblCDBName.Location = New System.Drawing.Point(15, 140)
        Me.lblCDBName.Name = "lblCDBName"
        Me.lblCDBName.Size = New System.Drawing.Size(85, 13)
        Me.lblCDBName.TabIndex = 7
        Me.lblCDBName.Text = "Database name:"
        '
        'txtCDBName
        '
        Me.txtCDBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDBName.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCDBName.Location = New System.Drawing.Point(15, 158)
        Me.txtCDBName.Name = "txtCDBName"
        Me.txtCDBName.Size = New System.Drawing.Size(260, 21)
        Me.txtCDBName.TabIndex = 8
        '
        'lblCDBColName
        '
        Me.lblCDBColName.AutoSize = True
        Me.lblCDBColName.Location = New System.Drawing.Point(15, 188)
        Me.lblCDBColName.Name = "lblCDBColName"
        Me.lblCDBColName.Size = New System.Drawing.Size(74, 13)
        Me.lblCDBColName.TabIndex = 9
        Me.lblCDBColName.Text = "Column name:"
        '
        'txtCDBColName
        '
        Me.txtCDBColName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCDBColName.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCDBColName.Location = New System.Drawing.Point(15, 206)
        Me.txtCDBColName.Name = "txtCDBColName"
        Me.txtCDBColName.Size = New System.Drawing.Size(260, 21)
        Me.txtCDBColName.TabIndex = 10
        '
        'btnCDBAddCol
        '
        Me.btnCDBAddCol.Location = New System.Drawing.Point(290, 205)
        Me.btnCDBAddCol.Name = "btnCDBAddCol"
        Me.btnCDBAddCol.Size = New System.Drawing.Size(110, 23)
        Me.btnCDBAddCol.TabIndex = 11
        Me.btnCDBAddCol.Text = "Add Column"
        Me.btnCDBAddCol.UseVisualStyleBackColor = True
        '
        'dgvCDBCreate
        '
        Me.dgvCDBCreate.AllowUserToAddRows = False
        Me.dgvCDBCreate.AllowUserToDeleteRows = False
        Me.dgvCDBCreate.AllowUserToResizeRows = False
        Me.dgvCDBCreate.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCDBCreate.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCDBCreate.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCDBColName})
        Me.dgvCDBCreate.Location = New System.Drawing.Point(15, 238)
        Me.dgvCDBCreate.MultiSelect = False
        Me.dgvCDBCreate.Name = "dgvCDBCreate"
        Me.dgvCDBCreate.ReadOnly = True
        Me.dgvCDBCreate.RowHeadersVisible = False
        Me.dgvCDBCreate.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCDBCreate.Size = New System.Drawing.Size(260, 130)
        Me.dgvCDBCreate.TabIndex = 12
        '
        'colCDBColName
        '
        Me.colCDBColName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCDBColName.HeaderText = "Column Name"
        Me.colCDBColName.Name = "colCDBColName"
        Me.colCDBColName.ReadOnly = True
        '
        'checkCDBColDataEdit
        '
        Me.checkCDBColDataEdit.AutoSize = True
        Me.checkCDBColDataEdit.Location = New System.Drawing.Point(290, 238)
        Me.checkCDBColDataEdit.Name = "checkCDBColDataEdit"
        Me.checkCDBColDataEdit.Size = New System.Drawing.Size(110, 17)
        Me.checkCDBColDataEdit.TabIndex = 13
        Me.checkCDBColDataEdit.Text = "Edit column data"
        Me.checkCDBColDataEdit.UseVisualStyleBackColor = True
        '
        'btnCDBColDataDelete
        '
        Me.btnCDBColDataDelete.Enabled = False
        Me.btnCDBColDataDelete.Location = New System.Drawing.Point(290, 262)
        Me.btnCDBColDataDelete.Name = "btnCDBColDataDelete"
        Me.btnCDBColDataDelete.Size = New System.Drawing.Size(110, 23)
        Me.btnCDBColDataDelete.TabIndex = 14
        Me.btnCDBColDataDelete.Text = "Delete Column"
        Me.btnCDBColDataDelete.UseVisualStyleBackColor = True
        '
        'btnCDBCreate
        '
        Me.btnCDBCreate.Location = New System.Drawing.Point(290, 345)
        Me.btnCDBCreate.Name = "btnCDBCreate"
        Me.btnCDBCreate.Size = New System.Drawing.Size(110, 23)
        Me.btnCDBCreate.TabIndex = 15
        Me.btnCDBCreate.Text = "Create Database"
        Me.btnCDBCreate.UseVisualStyleBackColor = True
        '
        'ToolStripCustomDB
        '
        Me.ToolStripCustomDB.AutoSize = False
        Me.ToolStripCustomDB.BackColor = System.Drawing.Color.Gray
        Me.ToolStripCustomDB.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripCustomDB.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripCustomDB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCDBSpace1, Me.tsbCDBSpace2, Me.tslCDBMain, Me.tsbCDBClose, Me.tssbCDBRecords, Me.tssbCDBEdit})
        Me.ToolStripCustomDB.Location = New System.Drawing.Point(-3, 24)
        Me.ToolStripCustomDB.Name = "ToolStripCustomDB"
        Me.ToolStripCustomDB.Size = New System.Drawing.Size(480, 65)
        Me.ToolStripCustomDB.TabIndex = 1
        Me.ToolStripCustomDB.Text = "ToolStrip1"
        '
        'tsbCDBSpace1
        '
        Me.tsbCDBSpace1.AutoSize = False
        Me.tsbCDBSpace1.AutoToolTip = False
        Me.tsbCDBSpace1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCDBSpace1.Enabled = False
        Me.tsbCDBSpace1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCDBSpace1.Name = "tsbCDBSpace1"
        Me.tsbCDBSpace1.Size = New System.Drawing.Size(15, 62)
        Me.tsbCDBSpace1.Text = "ToolStripButton1"
        '
        'tsbCDBSpace2
        '
        Me.tsbCDBSpace2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbCDBSpace2.AutoSize = False
        Me.tsbCDBSpace2.AutoToolTip = False
        Me.tsbCDBSpace2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCDBSpace2.Enabled = False
        Me.tsbCDBSpace2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCDBSpace2.Name = "tsbCDBSpace2"
        Me.tsbCDBSpace2.Size = New System.Drawing.Size(10, 62)
        Me.tsbCDBSpace2.Text = "ToolStripButton1"
        '
        'tslCDBMain
        '
        Me.tslCDBMain.AutoSize = False
        Me.tslCDBMain.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslCDBMain.ForeColor = System.Drawing.Color.Gainsboro
        Me.tslCDBMain.Image = My.Resources.Resources.Database_custom_48
        Me.tslCDBMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslCDBMain.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tslCDBMain.Name = "tslCDBMain"
        Me.tslCDBMain.Size = New System.Drawing.Size(260, 60)
        Me.tslCDBMain.Text = "Custom Databases"
        Me.tslCDBMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tsbCDBClose
        '
        Me.tsbCDBClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbCDBClose.AutoSize = False
        Me.tsbCDBClose.AutoToolTip = False
        Me.tsbCDBClose.ForeColor = System.Drawing.Color.Gainsboro
        Me.tsbCDBClose.Image = My.Resources.Resources.Close_Box_Red_24
        Me.tsbCDBClose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCDBClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCDBClose.Name = "tsbCDBClose"
        Me.tsbCDBClose.Size = New System.Drawing.Size(60, 60)
        Me.tsbCDBClose.Text = "Close"
        Me.tsbCDBClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbCDBClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbCDBClose.ToolTipText = "Close Custom Database Manager"
        '
        'tssbCDBRecords
        '
        Me.tssbCDBRecords.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tssbCDBRecords.AutoSize = False
        Me.tssbCDBRecords.AutoToolTip = False
        Me.tssbCDBRecords.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCDBRecAdd, Me.tsmiCDBRecEdit, Me.tsmiCDBRecDelete})
        Me.tssbCDBRecords.ForeColor = System.Drawing.Color.Gainsboro
        Me.tssbCDBRecords.Image = My.Resources.Resources.record_edit_24
        Me.tssbCDBRecords.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbCDBRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbCDBRecords.Name = "tssbCDBRecords"
        Me.tssbCDBRecords.Size = New System.Drawing.Size(60, 60)
        Me.tssbCDBRecords.Text = "Records"
        Me.tssbCDBRecords.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tssbCDBRecords.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tssbCDBRecords.ToolTipText = "Edit the records of the selected database"
        '
        'tsmiCDBRecAdd
        '
        Me.tsmiCDBRecAdd.Image = My.Resources.Resources.record_add_16
        Me.tsmiCDBRecAdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCDBRecAdd.Name = "tsmiCDBRecAdd"
        Me.tsmiCDBRecAdd.Size = New System.Drawing.Size(150, 22)
        Me.tsmiCDBRecAdd.Text = "&Add Record"
        '
        'tsmiCDBRecEdit
        '
        Me.tsmiCDBRecEdit.Image = My.Resources.Resources.record_edit_16
        Me.tsmiCDBRecEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCDBRecEdit.Name = "tsmiCDBRecEdit"
        Me.tsmiCDBRecEdit.Size = New System.Drawing.Size(150, 22)
        Me.tsmiCDBRecEdit.Text = "&Edit Record"
        '
        'tsmiCDBRecDelete
        '
        Me.tsmiCDBRecDelete.Image = My.Resources.Resources.record_delete_16
        Me.tsmiCDBRecDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCDBRecDelete.Name = "tsmiCDBRecDelete"
        Me.tsmiCDBRecDelete.Size = New System.Drawing.Size(150, 22)
        Me.tsmiCDBRecDelete.Text = "&Delete Record"
        '
        'tssbCDBEdit
        '
        Me.tssbCDBEdit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tssbCDBEdit.AutoSize = False
        Me.tssbCDBEdit.AutoToolTip = False
        Me.tssbCDBEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCDBNew, Me.tsmiCDBRename, Me.tsmiCDBDelete})
        Me.tssbCDBEdit.ForeColor = System.Drawing.Color.Gainsboro
        Me.tssbCDBEdit.Image = My.Resources.Resources.Db_custom_man_24
        Me.tssbCDBEdit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssbCDBEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssbCDBEdit.Name = "tssbCDBEdit"
        Me.tssbCDBEdit.Size = New System.Drawing.Size(60, 60)
        Me.tssbCDBEdit.Text = "Database"
        Me.tssbCDBEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tssbCDBEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tssbCDBEdit.ToolTipText = "Edit the selected database"
        '
        'tsmiCDBNew
        '
        Me.tsmiCDBNew.Enabled = False
        Me.tsmiCDBNew.Image = My.Resources.Resources.add_new_16
        Me.tsmiCDBNew.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCDBNew.Name = "tsmiCDBNew"
        Me.tsmiCDBNew.Size = New System.Drawing.Size(160, 22)
        Me.tsmiCDBNew.Text = "&New Database"
        '
        'tsmiCDBRename
        '
        Me.tsmiCDBRename.Image = My.Resources.Resources.rename_16
        Me.tsmiCDBRename.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCDBRename.Name = "tsmiCDBRename"
        Me.tsmiCDBRename.Size = New System.Drawing.Size(160, 22)
        Me.tsmiCDBRename.Text = "&Rename Database"
        '
        'tsmiCDBDelete
        '
        Me.tsmiCDBDelete.Image = My.Resources.Resources.record_delete
        Me.tsmiCDBDelete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiCDBDelete.Name = "tsmiCDBDelete"
        Me.tsmiCDBDelete.Size = New System.Drawing.Size(160, 22)
        Me.tsmiCDBDelete.Text = "&Delete Database"
        '
        'MenuStripCustomDB
        '
        Me.MenuStripCustomDB.BackColor = System.Drawing.Color.LightGray
        Me.MenuStripCustomDB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.DatabaseToolStripMenuItem, Me.RecordsToolStripMenuItem})
        Me.MenuStripCustomDB.Location = New System.Drawing.Point(0, 0)
        Me.MenuStripCustomDB.Name = "MenuStripCustomDB"
        Me.MenuStripCustomDB.Size = New System.Drawing.Size(474, 24)
        Me.MenuStripCustomDB.TabIndex = 2
        Me.MenuStripCustomDB.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CDBCloseTSMI})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'CDBCloseTSMI
        '
        Me.CDBCloseTSMI.Image = My.Resources.Resources.Close_Box_Red_16
        Me.CDBCloseTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDBCloseTSMI.Name = "CDBCloseTSMI"
        Me.CDBCloseTSMI.Size = New System.Drawing.Size(230, 22)
        Me.CDBCloseTSMI.Text = "&Close Custom Database Manager"
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustDBNewTSMI, Me.CDBRenameTSMI, Me.CDBDeleteTSMI})
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.DatabaseToolStripMenuItem.Text = "&Database"
        '
        'CustDBNewTSMI
        '
        Me.CustDBNewTSMI.Enabled = False
        Me.CustDBNewTSMI.Image = My.Resources.Resources.add_new_16
        Me.CustDBNewTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CustDBNewTSMI.Name = "CustDBNewTSMI"
        Me.CustDBNewTSMI.Size = New System.Drawing.Size(170, 22)
        Me.CustDBNewTSMI.Text = "&New Database"
        Me.CustDBNewTSMI.ToolTipText = "Clear the entries and start a new database"
        '
        'CDBRenameTSMI
        '
        Me.CDBRenameTSMI.Image = My.Resources.Resources.rename_16
        Me.CDBRenameTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDBRenameTSMI.Name = "CDBRenameTSMI"
        Me.CDBRenameTSMI.Size = New System.Drawing.Size(170, 22)
        Me.CDBRenameTSMI.Text = "&Rename Database..."
        Me.CDBRenameTSMI.ToolTipText = "Rename the selected database"
        '
        'CDBDeleteTSMI
        '
        Me.CDBDeleteTSMI.Image = My.Resources.Resources.record_delete
        Me.CDBDeleteTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDBDeleteTSMI.Name = "CDBDeleteTSMI"
        Me.CDBDeleteTSMI.Size = New System.Drawing.Size(170, 22)
        Me.CDBDeleteTSMI.Text = "&Delete Database"
        Me.CDBDeleteTSMI.ToolTipText = "Remove the selected database and all its records"
        '
        'RecordsToolStripMenuItem
        '
        Me.RecordsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CDBRecAddTSMI, Me.CDBRecEditTSMI, Me.CDBRecDeleteTSMI})
        Me.RecordsToolStripMenuItem.Name = "RecordsToolStripMenuItem"
        Me.RecordsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.RecordsToolStripMenuItem.Text = "&Records"
        '
        'CDBRecAddTSMI
        '
        Me.CDBRecAddTSMI.Image = My.Resources.Resources.record_add_16
        Me.CDBRecAddTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDBRecAddTSMI.Name = "CDBRecAddTSMI"
        Me.CDBRecAddTSMI.Size = New System.Drawing.Size(160, 22)
        Me.CDBRecAddTSMI.Text = "&Add Record..."
        Me.CDBRecAddTSMI.ToolTipText = "Add records to the selected database"
        '
        'CDBRecEditTSMI
        '
        Me.CDBRecEditTSMI.Image = My.Resources.Resources.record_edit_16
        Me.CDBRecEditTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDBRecEditTSMI.Name = "CDBRecEditTSMI"
        Me.CDBRecEditTSMI.Size = New System.Drawing.Size(160, 22)
        Me.CDBRecEditTSMI.Text = "&Edit Record..."
        Me.CDBRecEditTSMI.ToolTipText = "Edit the record selected in the main window"
        '
        'CDBRecDeleteTSMI
        '
        Me.CDBRecDeleteTSMI.Image = My.Resources.Resources.record_delete_16
        Me.CDBRecDeleteTSMI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CDBRecDeleteTSMI.Name = "CDBRecDeleteTSMI"
        Me.CDBRecDeleteTSMI.Size = New System.Drawing.Size(160, 22)
        Me.CDBRecDeleteTSMI.Text = "&Delete Record"
        Me.CDBRecDeleteTSMI.ToolTipText = "Delete the record selected in the main window"
        '
        'OpenFileDialogCDB
        '
        Me.OpenFileDialogCDB.FileName = "OpenFileDialog1"
        '
        'frmCustomDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(474, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStripCustomDB)
        Me.Controls.Add(Me.MenuStripCustomDB)
        Me.Controls.Add(Me.pnlCustomDB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStripCustomDB
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rendaro MediaManager"
        Me.pnlCustomDB.ResumeLayout(False)
        Me.pnlCustomDB.PerformLayout()
        CType(Me.pbCDBIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCDBCreate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripCustomDB.ResumeLayout(False)
        Me.ToolStripCustomDB.PerformLayout()
        Me.MenuStripCustomDB.ResumeLayout(False)
        Me.MenuStripCustomDB.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlCustomDB As System.Windows.Forms.Panel
    Friend WithEvents lblCDBSelect As System.Windows.Forms.Label
    Friend WithEvents cbCDBSelect As System.Windows.Forms.ComboBox
    Friend WithEvents pbCDBIcon As System.Windows.Forms.PictureBox
    Friend WithEvents btnCDBIconSelect As System.Windows.Forms.Button
    Friend WithEvents btnCDBIconRemove As System.Windows.Forms.Button
    Friend WithEvents checkCDBIconUseForAll As System.Windows.Forms.CheckBox
    Friend WithEvents lblCDBCreate As System.Windows.Forms.Label
    Friend WithEvents lblCDBName As System.Windows.Forms.Label
    Friend WithEvents txtCDBName As System.Windows.Forms.TextBox
    Friend WithEvents lblCDBColName As System.Windows.Forms.Label
    Friend WithEvents txtCDBColName As System.Windows.Forms.TextBox
    Friend WithEvents btnCDBAddCol As System.Windows.Forms.Button
    Friend WithEvents dgvCDBCreate As System.Windows.Forms.DataGridView
    Friend WithEvents colCDBColName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkCDBColDataEdit As System.Windows.Forms.CheckBox
    Friend WithEvents btnCDBColDataDelete As System.Windows.Forms.Button
    Friend WithEvents btnCDBCreate As System.Windows.Forms.Button
    Friend WithEvents ToolStripCustomDB As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCDBSpace1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCDBSpace2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslCDBMain As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbCDBClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssbCDBRecords As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiCDBRecAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCDBRecEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCDBRecDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssbCDBEdit As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiCDBNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCDBRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCDBDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStripCustomDB As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDBCloseTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustDBNewTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDBRenameTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDBDeleteTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDBRecAddTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDBRecEditTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDBRecDeleteTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialogCDB As System.Windows.Forms.OpenFileDialog

End Class
