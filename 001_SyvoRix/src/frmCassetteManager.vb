Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Adds and edits the records of the custom audio and video cassette indexes: the label of a
''' home-recorded cassette with its heading, 20 title/artist pairs and comments. The page of the
''' loaded index is used; MainForm sets the Add New, Update and copy buttons before it opens.
''' </summary>
Public Class frmCassetteManager

    ''' <summary>
    ''' The page, control name part ("CuAu" or "CuVi") and table of the loaded custom index, set on
    ''' every load.
    ''' </summary>
    Private tpCass As TabPage
    Private strCass As String
    Private dtCass As DataTable

    '----- Show the page of the loaded index and, when editing, fill it from the selected record
    Private Sub frmCassetteManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If MainForm.lblLoadedDB.Text = "Custom Video Cassette Index" Then
                tpCass = tpCassVidCus
                strCass = "CuVi"
                dtCass = g_dtCassVidCus
            Else
                tpCass = tpCassAudCus
                strCass = "CuAu"
                dtCass = g_dtCassAudCus
            End If

            ' The page is selected while both are enabled; tcCassetteManager_Selecting then keeps
            ' the user on it.
            tpCassAudCus.Enabled = True
            tpCassVidCus.Enabled = True
            tcCassetteManager.SelectedTab = tpCass
            tpCassAudCus.Enabled = (tpCass Is tpCassAudCus)
            tpCassVidCus.Enabled = (tpCass Is tpCassVidCus)

            With ToolTipCassMan
                .SetToolTip(btnCassManAuCuCopyFile, "Copy this cassette to a text file")
                .SetToolTip(btnCassManViCuCopyFile, "Copy this cassette to a text file")
            End With

            Clear_Cassette_Fields()

            ' Adding starts from empty fields; MainForm has cleared the ID labels.
            If btnCassManUpdate.Enabled = False Then Exit Sub

            With MainForm.dgvMain.CurrentRow
                tpCass.Controls("txt" & strCass & "Heading").Text = .Cells("Heading").Value.ToString
                For intTrack As Integer = 1 To 20
                    tpCass.Controls("txt" & strCass & "Title" & intTrack).Text = .Cells("Title" & intTrack).Value.ToString
                    tpCass.Controls("txt" & strCass & "Artist" & intTrack).Text = .Cells("Artist" & intTrack).Value.ToString
                Next
                tpCass.Controls("txt" & strCass & "Comments").Text = .Cells("Comments").Value.ToString
                ' Update finds the record by this ID.
                tpCass.Controls("lbl" & strCass & "CassID").Text = .Cells("ID").Value.ToString
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Cassette Manager Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----- Only the page of the loaded index can be selected
    Private Sub tcCassetteManager_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tcCassetteManager.Selecting
        If e.TabPage IsNot Nothing AndAlso e.TabPage.Enabled = False Then e.Cancel = True
    End Sub

    '----- Add the cassette on the page to the loaded index
    Private Sub btnCassManAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCassManAddNew.Click
        Dim drowNewCass As DataRow

        Try
            If tpCass.Controls("txt" & strCass & "Heading").Text = "" Then
                MessageBox.Show("The cassette heading is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If

            For intIndex As Integer = 0 To dtCass.Rows.Count - 1
                If dtCass.Rows(intIndex).Item("Heading").ToString = Trim(tpCass.Controls("txt" & strCass & "Heading").Text) Then
                    If MessageBox.Show("The heading already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    Else
                        Exit For
                    End If
                End If
            Next

            drowNewCass = dtCass.NewRow
            drowNewCass.Item("ID") = -1
            Fields_To_Row(drowNewCass)
            dtCass.Rows.Add(drowNewCass)

            'Apply changes to the database; the new ID is read back into the row
            If tpCass Is tpCassAudCus Then
                RemoveHandler g_daCassAudCus.RowUpdated, AddressOf modImport.OnRowUpdated
                AddHandler g_daCassAudCus.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf modImport.OnRowUpdated)
                g_cbCassAudCus.RefreshSchema()
                g_daCassAudCus.Update(dtCass)
            Else
                RemoveHandler g_daCassVidCus.RowUpdated, AddressOf modImport.OnRowUpdated
                AddHandler g_daCassVidCus.RowUpdated, New OleDbRowUpdatedEventHandler(AddressOf modImport.OnRowUpdated)
                g_cbCassVidCus.RefreshSchema()
                g_daCassVidCus.Update(dtCass)
            End If

            'If the first record then open
            If dtCass.Rows.Count = 1 Then
                ' The index's query adds to the rows already in the table, so the new row is read
                ' back from the database instead of being kept twice.
                dtCass.Clear()
                If tpCass Is tpCassAudCus Then
                    DB_CassAudCus_Open()
                Else
                    DB_CassVidCus_Open()
                End If
            End If

            'Clear the page for the next cassette
            Clear_Cassette_Fields()
            Me.ActiveControl = tpCass.Controls("txt" & strCass & "Heading")

            'Display the main record count
            MainForm.lblStatusRecordsMain.Text = CStr(MainForm.dgvMain.Rows.Count - 1) & " record(s) total."
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Cassette Add Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----- Save the page into the record it was filled from
    Private Sub btnCassManUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCassManUpdate.Click
        Try
            If tpCass.Controls("txt" & strCass & "Heading").Text = "" Then
                MessageBox.Show("The cassette heading is required.", "Missing Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            strRecID = tpCass.Controls("lbl" & strCass & "CassID").Text

            ' The edited record matches itself, so only a match with a different ID counts.
            For intIndex As Integer = 0 To dtCass.Rows.Count - 1
                If dtCass.Rows(intIndex).Item("Heading").ToString = Trim(tpCass.Controls("txt" & strCass & "Heading").Text) And _
                        dtCass.Rows(intIndex).Item("ID").ToString <> strRecID Then
                    If MessageBox.Show("The heading already exist in the database. Would you like to continue?", "Duplication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                    Exit For
                End If
            Next

            dcDataCol(0) = dtCass.Columns("ID")
            dtCass.PrimaryKey = dcDataCol
            drDataRow = dtCass.Rows.Find(strRecID)
            Fields_To_Row(drDataRow)

            '*** Update the database
            If tpCass Is tpCassAudCus Then
                g_daCassAudCus.Update(dtCass)
            Else
                g_daCassVidCus.Update(dtCass)
            End If

            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Cassette Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----- Copy the cassette on the page to a text file named after its heading
    Private Sub btnCassManCopyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCassManAuCuCopyFile.Click, btnCassManViCuCopyFile.Click
        Dim strFileName As String = File_Name_Validate(tpCass.Controls("txt" & strCass & "Heading").Text)
        Dim folderPath As String
        Dim strTitle As String
        Dim strArtist As String

        Try
            If strFileName = "" Then Exit Sub

            ' A set default folder always wins; the folder picker opens only when it is empty.
            If My.Settings.TextFileFolder <> "" Then
                If Not Directory.Exists(My.Settings.TextFileFolder) Then
                    If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        My.Computer.FileSystem.CreateDirectory(My.Settings.TextFileFolder)
                    Else
                        Exit Sub
                    End If
                End If
                folderPath = My.Settings.TextFileFolder
            Else
                FolderBrowserDialogCassMan.Description = "Select a folder where to save the text file."
                If FolderBrowserDialogCassMan.ShowDialog = Windows.Forms.DialogResult.OK Then
                    folderPath = FolderBrowserDialogCassMan.SelectedPath
                Else
                    Exit Sub
                End If
            End If

            ' One line per track that has a title or an artist, e.g. "3. Pink Moon - Nick Drake".
            Dim swCass As StreamWriter = New StreamWriter(folderPath & "\" & strFileName & ".txt")
            swCass.WriteLine(tpCass.Text & ": " & tpCass.Controls("txt" & strCass & "Heading").Text)
            swCass.WriteLine("")
            For intTrack As Integer = 1 To 20
                strTitle = tpCass.Controls("txt" & strCass & "Title" & intTrack).Text
                strArtist = tpCass.Controls("txt" & strCass & "Artist" & intTrack).Text
                If strTitle <> "" Or strArtist <> "" Then swCass.WriteLine(intTrack & ". " & strTitle & " - " & strArtist)
            Next
            swCass.WriteLine("")
            swCass.WriteLine("Comments: " & tpCass.Controls("txt" & strCass & "Comments").Text)
            swCass.Close()
            swCass.Dispose()

            MessageBox.Show(strFileName & " was saved at " & folderPath & ".", "Text File Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Cassette Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '----- Write the page's fields into a cassette record
    Private Sub Fields_To_Row(ByVal drCass As DataRow)
        drCass.Item("Heading") = Trim(tpCass.Controls("txt" & strCass & "Heading").Text)
        For intTrack As Integer = 1 To 20
            drCass.Item("Title" & intTrack) = Trim(tpCass.Controls("txt" & strCass & "Title" & intTrack).Text)
            drCass.Item("Artist" & intTrack) = Trim(tpCass.Controls("txt" & strCass & "Artist" & intTrack).Text)
        Next
        drCass.Item("Comments") = tpCass.Controls("txt" & strCass & "Comments").Text
    End Sub

    '----- Empty every field of the page
    Private Sub Clear_Cassette_Fields()
        For Each ctlField As Control In tpCass.Controls
            If TypeOf ctlField Is TextBox Then ctlField.Text = ""
        Next
    End Sub

End Class
