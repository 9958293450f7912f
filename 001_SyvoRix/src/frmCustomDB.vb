Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The custom database manager. Choosing a database in cbCDBSelect opens it in the main grid
''' (DB_Custom_Open). A new database is a table in amm_custom_db.mdb named from its display name,
''' with an ID and the columns listed in dgvCDBCreate, and a row in cust_db_names. Rename, delete,
''' the icon and the records (frmCustDBRecords) act on the database chosen in cbCDBSelect.
''' </summary>
Public Class frmCustomDB

    Const c_strKeyName = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    Private Sub frmCustomDB_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CDB_Load_Names()

            'Start with the default icon until a database is chosen.
            pbCDBIcon.BackgroundImage = My.Resources.Database_custom_48
            btnCDBIconRemove.Enabled = False
            checkCDBIconUseForAll.Enabled = False

            ' A custom database already in the main grid is chosen without opening it again, so
            ' the record selected there stays the current row for Edit and Delete.
            blnCDBLoading = True
            If blnCustDBOpen = True Then cbCDBSelect.Text = MainForm.lblLoadedDB.Text
            If cbCDBSelect.Text <> "" Then Check_For_Custom_Icon()
            blnCDBLoading = False

            CDB_New(Me, EventArgs.Empty)
        Catch ex As Exception
            blnCDBLoading = False
            MessageBox.Show("Error: " & ex.Message, "Custom Database Manager Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmCustomDB_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' As after Open_CDB_From_Mainform, the names are let go once the manager closes.
        ClearCustomDBNameConnections()
    End Sub

    ''' <summary>
    ''' Fills c_dtCustDBName (keyed by DB_Name, as the icon routines key it) and the database list.
    ''' </summary>
    Private Sub CDB_Load_Names()
        blnCDBLoading = True
        c_daCustDBName = New OleDbDataAdapter("Select * From cust_db_names ORDER BY DB_Name", c_cnADONetConnection)
        c_cbCustDBName = New OleDbCommandBuilder(c_daCustDBName)
        c_dtCustDBName.Clear()
        c_daCustDBName.Fill(c_dtCustDBName)
        dcDataCol(0) = c_dtCustDBName.Columns("DB_Name")
        c_dtCustDBName.PrimaryKey = dcDataCol

        cbCDBSelect.Items.Clear()
        For Each drName As DataRow In c_dtCustDBName.Rows
            cbCDBSelect.Items.Add(drName("DB_Name").ToString)
        Next
        blnCDBLoading = False
    End Sub

    ''' <summary>
    ''' The table name DB_Custom_Open derives from a display name: "Board Games" is [board_games].
    ''' </summary>
    Private Function CDB_Table_Name(ByVal strDBName As String) As String
        Return Replace(Replace(LCase(strDBName), " ", "_"), "]", "")
    End Function

    ''' <summary>
    ''' Shows why a name cannot be used and returns True: it is empty, or another database already
    ''' has its table name.
    ''' </summary>
    Private Function CDB_Name_Refused(ByVal strDBName As String) As Boolean
        If strDBName = "" Then
            MessageBox.Show("Enter a name for the database.", "Custom Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        For Each drName As DataRow In c_dtCustDBName.Rows
            If CDB_Table_Name(drName("DB_Name")) = CDB_Table_Name(strDBName) Then
                MessageBox.Show("A database named '" & drName("DB_Name") & "' already exists.", "Custom Database Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The two menu items SplashScreenMain's Load_Custom_DB built for a database at start-up, or
    ''' Nothing for a database made since.
    ''' </summary>
    Private Function CDB_Menu_Items(ByVal strDBName As String) As ToolStripItem()
        Return {MainForm.CustDBCollectionTSMI.DropDownItems("tsmiCDB" & Replace(strDBName, " ", "") & "1"), _
                MainForm.tsmiCustomDB.DropDownItems("tsmiCDB" & Replace(strDBName, " ", "") & "2")}
    End Function

    Private Sub cbCDBSelect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCDBSelect.SelectedIndexChanged
        'Filling the list opens nothing.
        If blnCDBLoading = True Then Exit Sub
        DB_Custom_Open()
    End Sub

#Region "Create"
    Private Sub btnCDBAddCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDBAddCol.Click
        If Trim(txtCDBColName.Text) = "" Then Exit Sub

        'In edit mode the selected column takes the new name.
        If checkCDBColDataEdit.Checked And dgvCDBCreate.CurrentRow IsNot Nothing Then
            dgvCDBCreate.CurrentRow.Cells(0).Value = Trim(txtCDBColName.Text)
        Else
            dgvCDBCreate.Rows.Add(Trim(txtCDBColName.Text))
        End If

        txtCDBColName.Text = ""
        CustDBNewTSMI.Enabled = True
        tsmiCDBNew.Enabled = True
    End Sub

    Private Sub checkCDBColDataEdit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkCDBColDataEdit.CheckedChanged
        btnCDBColDataDelete.Enabled = checkCDBColDataEdit.Checked
        If checkCDBColDataEdit.Checked Then
            btnCDBAddCol.Text = "Update Column"
        Else
            btnCDBAddCol.Text = "Add Column"
        End If
    End Sub

    Private Sub dgvCDBCreate_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCDBCreate.CellClick
        'In edit mode the chosen column's name comes into the box to be changed.
        If checkCDBColDataEdit.Checked And e.RowIndex >= 0 Then txtCDBColName.Text = dgvCDBCreate.Rows(e.RowIndex).Cells(0).Value
    End Sub

    Private Sub btnCDBColDataDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDBColDataDelete.Click
        If dgvCDBCreate.CurrentRow IsNot Nothing Then dgvCDBCreate.Rows.Remove(dgvCDBCreate.CurrentRow)
    End Sub

    ''' <summary>
    ''' Clears the entries for a new database, as DB_Custom_Open does after a database opens.
    ''' </summary>
    Private Sub CDB_New(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustDBNewTSMI.Click, tsmiCDBNew.Click
        btnCDBCreate.Enabled = True
        btnCDBAddCol.Text = "Add Column"
        txtCDBName.Text = ""
        txtCDBColName.Text = ""
        txtCDBName.Enabled = True
        checkCDBColDataEdit.Checked = False
        CustDBNewTSMI.Enabled = False
        tsmiCDBNew.Enabled = False
        btnCDBColDataDelete.Enabled = False
        dgvCDBCreate.Rows.Clear()
    End Sub

    Private Sub btnCDBCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDBCreate.Click
        Dim strDBName As String = Trim(txtCDBName.Text)
        Dim strSQL As String
        Dim drName As DataRow

        Try
            If CDB_Name_Refused(strDBName) Then Exit Sub

            'ID first, as in every table; the user's columns hold text.
            strSQL = "CREATE TABLE [" & CDB_Table_Name(strDBName) & "] (ID INTEGER PRIMARY KEY AUTOINCREMENT"
            For Each dgvRow As DataGridViewRow In dgvCDBCreate.Rows
                strSQL = strSQL & ", [" & Replace(dgvRow.Cells(0).Value, "]", "") & "] TEXT"
            Next
            strSQL = strSQL & ")"

            If c_cnADONetConnection.State = ConnectionState.Closed Then c_cnADONetConnection.Open()
            Dim cmdCreate As New OleDbCommand(strSQL, c_cnADONetConnection)
            cmdCreate.ExecuteNonQuery()

            'Icon_Path is "" for the default icon, never Null.
            drName = c_dtCustDBName.NewRow
            drName("ID") = -1
            drName("DB_Name") = strDBName
            drName("Icon_Path") = ""
            c_dtCustDBName.Rows.Add(drName)
            c_daCustDBName.Update(c_dtCustDBName)

            ' Reloaded for the new row's ID, then opened, which also clears the entries.
            CDB_Load_Names()
            cbCDBSelect.Text = strDBName
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Create Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Rename and delete"
    Private Sub CDB_Rename(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDBRenameTSMI.Click, tsmiCDBRename.Click
        Dim strOldName As String = cbCDBSelect.Text
        Dim strNewName As String

        Try
            If strOldName = "" Then Exit Sub

            With frmUserInput
                .pbUserInput.BackgroundImage = My.Resources.Rename_72
                .Text = "Rename Custom Database"
                .lblUserInputHead.Text = "Edit the database name:"
                .lblUserInputDescription.Text = "The database keeps its columns, records and icon under its new name."
                .cbUserInput.Enabled = False
                .txtUserInput.Text = strOldName
                .ActiveControl = .txtUserInput
                .txtUserInput.SelectAll()
                .ShowDialog()
            End With

            strNewName = Trim(strUserInputText)
            strUserInputCombo = ""
            strUserInputText = ""

            'Cancel or the same name changes nothing.
            If strNewName = "" Or strNewName = strOldName Then Exit Sub
            If CDB_Name_Refused(strNewName) Then Exit Sub

            blnCustDBRename = True

            If c_cnADONetConnection.State = ConnectionState.Closed Then c_cnADONetConnection.Open()
            Dim cmdRename As New OleDbCommand("ALTER TABLE [" & CDB_Table_Name(strOldName) & "] RENAME TO [" & CDB_Table_Name(strNewName) & "]", c_cnADONetConnection)
            cmdRename.ExecuteNonQuery()

            c_dtCustDBName.Rows.Find(strOldName)("DB_Name") = strNewName
            c_daCustDBName.Update(c_dtCustDBName)

            'The menu items follow the new name.
            For Each tsmiCDB As ToolStripItem In CDB_Menu_Items(strOldName)
                If tsmiCDB IsNot Nothing Then
                    tsmiCDB.Name = "tsmiCDB" & Replace(strNewName, " ", "") & Strings.Right(tsmiCDB.Name, 1)
                    tsmiCDB.Text = strNewName
                End If
            Next

            ' Opened again under the new name; its icon is left as it is.
            CDB_Load_Names()
            cbCDBSelect.Text = strNewName
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Rename Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        blnCustDBRename = False
    End Sub

    Private Sub CDB_Delete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDBDeleteTSMI.Click, tsmiCDBDelete.Click
        Dim strDBName As String = cbCDBSelect.Text

        Try
            If strDBName = "" Then Exit Sub

            If MessageBox.Show("The database '" & strDBName & "' and all its records will be deleted. Do you want to continue?", _
                               "Delete Custom Database", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub

            'The main grid lets go of the table first.
            If MainForm.lblLoadedDB.Text = strDBName Then
                blnCustDBOpen = False
                ClearDataGrid()
                With MainForm.lblLoadedDB
                    .Text = ""
                    .Image = My.Resources.AMM_main_watermark_48 'Reset the watermark image.
                End With
            End If

            If c_cnADONetConnection.State = ConnectionState.Closed Then c_cnADONetConnection.Open()
            Dim cmdDrop As New OleDbCommand("DROP TABLE [" & CDB_Table_Name(strDBName) & "]", c_cnADONetConnection)
            cmdDrop.ExecuteNonQuery()

            c_dtCustDBName.Rows.Find(strDBName).Delete()
            c_daCustDBName.Update(c_dtCustDBName)

            For Each tsmiCDB As ToolStripItem In CDB_Menu_Items(strDBName)
                If tsmiCDB IsNot Nothing Then tsmiCDB.Owner.Items.Remove(tsmiCDB)
            Next

            CDB_Load_Names()
            pbCDBIcon.BackgroundImage = My.Resources.Database_custom_48
            btnCDBIconRemove.Enabled = False
            checkCDBIconUseForAll.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Icon"
    ''' <summary>
    ''' Copies the chosen image into the Custom DB User Icons folder and stores that path as the
    ''' database's Icon_Path.
    ''' </summary>
    Private Sub btnCDBIconSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDBIconSelect.Click
        Dim strIconPath As String

        Try
            If cbCDBSelect.Text = "" Then Exit Sub

            With OpenFileDialogCDB
                .Title = "Select Database Icon"
                .FileName = ""
                .Filter = "Image Files|*.png;*.jpg;*.gif;*.bmp"
                .FilterIndex = 1
            End With
            If OpenFileDialogCDB.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

            ' Read whole before writing, so an icon chosen from this same folder is not lost.
            strIconPath = strAppData & strAppName & "\Custom DB User Icons\" & Path.GetFileName(OpenFileDialogCDB.FileName)
            File.WriteAllBytes(strIconPath, File.ReadAllBytes(OpenFileDialogCDB.FileName))

            c_dtCustDBName.Rows.Find(cbCDBSelect.Text)("Icon_Path") = strIconPath
            c_daCustDBName.Update(c_dtCustDBName)

            Check_For_Custom_Icon()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom Database Icon Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCDBIconRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCDBIconRemove.Click
        Remove_CDB_Icon()
        Check_For_Custom_Icon()
    End Sub

    Private Sub checkCDBIconUseForAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles checkCDBIconUseForAll.CheckedChanged
        ' Check_For_Custom_Icon sets the box to match the setting, so only a change by the user
        ' differs from it and is saved: the current database's icon for all, or each its own.
        If checkCDBIconUseForAll.Checked = (My.Settings.CDBIconForAll <> "") Then Exit Sub

        If checkCDBIconUseForAll.Checked Then
            My.Settings.CDBIconForAll = strCDBIconCurrent
        Else
            My.Settings.CDBIconForAll = ""
        End If
        My.Settings.Save()
        My.Computer.Registry.SetValue(c_strKeyName, "CDBIconForAll", My.Settings.CDBIconForAll)

        Check_For_Custom_Icon()
    End Sub
#End Region

#Region "Records"
    Private Sub CDB_Record_Add(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDBRecAddTSMI.Click, tsmiCDBRecAdd.Click
        If cbCDBSelect.Text = "" Then Exit Sub

        blnCustRecAdd = True
        With frmCustDBRecords
            .btnCustDBRecAdd.Enabled = True
            .btnCustDBRecUpdate.Enabled = False
            .ShowDialog()
        End With
        blnCustRecAdd = False
    End Sub

    ''' <summary>
    ''' Edits the record that is the current row of the main grid.
    ''' </summary>
    Private Sub CDB_Record_Edit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDBRecEditTSMI.Click, tsmiCDBRecEdit.Click
        If cbCDBSelect.Text = "" Or MainForm.dgvMain.CurrentRow Is Nothing Then Exit Sub

        blnCustRecEdit = True
        With frmCustDBRecords
            .btnCustDBRecAdd.Enabled = False
            .btnCustDBRecUpdate.Enabled = True
            .btnCustDBRecNote.Enabled = True
            .ShowDialog()
        End With
        blnCustRecEdit = False
    End Sub

    Private Sub CDB_Record_Delete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDBRecDeleteTSMI.Click, tsmiCDBRecDelete.Click
        Try
            If cbCDBSelect.Text = "" Or MainForm.dgvMain.CurrentRow Is Nothing Then Exit Sub

            If MessageBox.Show("Delete the record selected in the main window?", "Delete Record", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            blnCustRecDelete = True
            CType(MainForm.dgvMain.CurrentRow.DataBoundItem, DataRowView).Row.Delete()
            c_daCustomDB.Update(c_dtCustomDB)

            'Opened again for the record count.
            DB_Custom_Open()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Custom DB Record Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        blnCustRecDelete = False
    End Sub
#End Region

    Private Sub CDB_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDBCloseTSMI.Click, tsbCDBClose.Click
        Close()
    End Sub

    Private Sub tssbCDB_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssbCDBEdit.ButtonClick, tssbCDBRecords.ButtonClick
        'Pop up the drop-down
        CType(sender, ToolStripSplitButton).ShowDropDown()
    End Sub

End Class
