' Shows the records a search or duplicate check found, one grid row per record with its "Database"
' and "ID" cells. From a row the user can jump to that record through GoToLocation, export the
' list through frmExportOption, or delete selected duplicates from the MP3Col and VideoCol tables.
' Deletion works on shared module-level state (g_dtMP3, g_daMP3, g_dtVideoCol, g_daVideoCol,
' dcDataCol, strRecID) and then reopens the main grid. Closing the form clears its rows and
' columns, resets shared flags and calls ClearDataConnections, so the next search fills it from
' empty.
Imports System.Data.OleDb
Imports System.Windows.Forms.ToolStripLabel
Public Class frmSearchResults

    ''' <summary>
    ''' Registry key under HKEY_CURRENT_USER holding the DupDelete value that
    ''' tsbSearchResDupDelete_Click reads.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    Private strRegDupDelete As String
    ''' <summary>
    ''' Toolbar button text colours, applied by the MouseEnter and MouseLeave handlers at the end of
    ''' the class.
    ''' </summary>
    Private colSearchResEnter As Color = Color.SteelBlue
    Private colSearchResLeave As Color = Color.Gainsboro


    Private Sub dgvSearchResults_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchResults.CellDoubleClick
        ' A double-click is ignored on custom database search results and on the column header
        ' row, where RowIndex is -1.
        If tslSearchResultsMain.Text = "Custom Database Search Results" Or e.RowIndex < 0 Then
            Exit Sub
        End If
        GoToLocation_Search()
    End Sub

    Private Sub GoToLocation_Search()
        Dim intID As Integer, strDB As String
        Try
            ' Nothing is opened when no row is current or the grid is empty. OrElse keeps .Index
            ' from being read when CurrentRow is Nothing.
            If dgvSearchResults.CurrentRow Is Nothing OrElse dgvSearchResults.CurrentRow.Index = -1 Or dgvSearchResults.RowCount = 0 Then
                Exit Sub
            End If
            If frmDBManager.Visible = True Then
                frmDBManager.Close()
            End If
            If frmAdvancedSearch.Visible = True Then
                frmAdvancedSearch.Close()
            End If
            With Me.lblStatusLoadSR
                .Text = "Loading..."
                .Image = My.Resources.status_wait_16
            End With
            ' Refresh paints the "Loading..." status before GoToLocation runs on the UI thread.
            Me.Refresh()
            With Me.dgvSearchResults
                ' Both cells are read as Object and converted implicitly. An ID cell that cannot
                ' become an Integer throws, and the Catch below reports it.
                strDB = .CurrentRow.Cells("Database").Value
                intID = .CurrentRow.Cells("ID").Value
            End With

            ' Rejects rows are refused. The status is cleared by hand because this early exit
            ' skips the clearing further down.
            If strDB = "Rejects" Then
                MessageBox.Show("Rejects can not be opened in this way. Open Reject records from the Compressed Media Manager.", "Rejects", MessageBoxButtons.OK, MessageBoxIcon.Information)
                With Me.lblStatusLoadSR
                    .Text = ""
                    .Image = Nothing
                End With
                Exit Sub
            End If
            GoToLocation(strDB, intID)

            ' A plain search results window is minimized so it can be restored later. A window
            ' whose title starts with the 10 characters "Duplicates", or a compilation album list,
            ' is closed.
            If Me.tslSearchResultsMain.Text = "Search Results" Then
                Me.WindowState = FormWindowState.Minimized
            ElseIf Microsoft.VisualBasic.Left(Me.Text, 10) = "Duplicates" Or Me.tslSearchResultsMain.Text = "Compilation Album Contents" Then
                Me.Close()
            End If

            With Me.lblStatusLoadSR
                .Text = ""
                .Image = Nothing

            End With
            Me.Refresh()
        Catch EX As Exception
            With Me.lblStatusLoadSR
                .Text = ""
                .Image = Nothing
            End With
            MessageBox.Show("Error: " & EX.Message, "Search Results Transfer Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Every visible column is sized to its cells and the widths are summed. If the total is
    ''' narrower than the grid, the last visible column fills the remaining space. For example,
    ''' widths 200+250+150=600 in an 800-wide grid make the last column Fill, absorbing about 200.
    ''' Each resize first puts that column back to AllCells, so the check runs again. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub frmSearchResults_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            Dim I As Integer, intTotalWidth As Integer, intLastVisible As Integer
            If Me.dgvSearchResults.Rows.Count < 1 Then
                Exit Sub
            End If
            With Me.dgvSearchResults
                For I = 0 To .ColumnCount - 1
                    If .Columns(I).Visible = True Then
                        .Columns(I).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                        intTotalWidth += .Columns(I).Width
                        intLastVisible = I
                    End If
                Next
                If intTotalWidth < .Width Then
                    .Columns(intLastVisible).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                End If
            End With
            Me.Refresh()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Rows and columns are both removed, so the next search must rebuild the grid's columns. The
    ''' duplicates flag is also reset.
    ''' </summary>
    Private Sub frmSearchResults_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainForm.tstextFind.Text = "Search..."
        Me.lblStatusRecordsSR.Text = ""
        Me.lblStatusPhraseSR.Text = ""
        Me.dgvSearchResults.Rows.Clear()
        Me.dgvSearchResults.Columns.Clear()
        Me.tsbSearchResDupDelete.Visible = False
        Call ClearDataConnections()
        blnCheckForDuplicates = False
    End Sub


    Private Sub tsbSearchResExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSearchResExport.Click
        If Me.dgvSearchResults.Rows.Count = 0 Then
            Exit Sub
        End If
        ' strExportOriginate tells the modal export dialog that its source is this grid.
        strExportOriginate = "SearchResults"
        With Me.lblStatusLoadSR
            .Text = "Loading export options..."
            .Image = My.Resources.status_wait_16
        End With
        Me.Refresh()
        frmExportOption.ShowDialog()
    End Sub

    Private Sub tsbSearchResGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSearchResGoto.Click
        GoToLocation_Search()
    End Sub

    Private Sub tsbSearchResDupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSearchResDupDelete.Click
        ' The notice is shown unless DupDelete holds "NoShow". The dialog's result is not checked,
        ' so Delete_Duplicates runs once the dialog closes.
        strRegDupDelete = My.Computer.Registry.GetValue(c_strKeyName, "DupDelete", "")
        If strRegDupDelete <> "NoShow" Then
            With frmCustomDialog
                .Text = "Duplicates Deletion"
                .lblCustomDialog.Text = "Duplicates will only be deleted in the compressed format media audio and video databases."
                .lblCustDialogBottom.Text = "Records in any other databases should be deleted one by one using the record delete function."
                .ShowDialog()
            End With
        End If
        Call Delete_Duplicates()
    End Sub

    ''' <summary>
    ''' Deletes the selected duplicates by their ID from the compressed audio or video table, one
    ''' database update per record as Delete_Audio_Video_Selected does, takes them out of the
    ''' results and reloads the main grid. Rows of other databases are left alone.
    ''' </summary>
    Private Sub Delete_Duplicates()
        Dim i As Integer
        Try
            With Me.dgvSearchResults
                ' The selection is taken first: the grid moves it to the row above a removed one.
                Dim blnSelected() As Boolean = .Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Selected).ToArray()
                ' The loop runs bottom-up so RemoveAt(i) only shifts rows already visited, which
                ' keeps blnSelected's original indexes valid for the rows still ahead.
                For i = .Rows.Count - 1 To 0 Step -1
                    If blnSelected(i) Then
                        strRecID = .Rows(i).Cells("ID").Value
                        If .Rows(i).Cells("Database").Value = "MP3Col" Then
                            ' Making ID the primary key lets Rows.Find locate the record. If Find
                            ' returns Nothing, Delete throws and the Catch stops the loop. Rows
                            ' already deleted stay deleted.
                            dcDataCol(0) = g_dtMP3.Columns("ID")
                            g_dtMP3.PrimaryKey = dcDataCol
                            g_dtMP3.Rows.Find(strRecID).Delete()
                            ' Removing the handler before adding it keeps exactly one OnRowDelete
                            ' subscription on the adapter, however many records are deleted.
                            RemoveHandler g_daMP3.RowUpdated, AddressOf OnRowDelete
                            AddHandler g_daMP3.RowUpdated, AddressOf OnRowDelete
                            ' Update is called per record, so each deletion is written before the
                            ' next row is handled.
                            g_daMP3.Update(g_dtMP3)
                        ElseIf .Rows(i).Cells("Database").Value = "VideoCol" Then
                            dcDataCol(0) = g_dtVideoCol.Columns("ID")
                            g_dtVideoCol.PrimaryKey = dcDataCol
                            g_dtVideoCol.Rows.Find(strRecID).Delete()
                            RemoveHandler g_daVideoCol.RowUpdated, AddressOf OnRowDelete
                            AddHandler g_daVideoCol.RowUpdated, AddressOf OnRowDelete
                            g_daVideoCol.Update(g_dtVideoCol)
                        Else
                            ' Rows of any other database stay in the grid and are not deleted.
                            Continue For
                        End If
                        .Rows.RemoveAt(i)
                    End If
                Next
            End With
            ' The count includes rows kept from other databases.
            Me.lblStatusRecordsSR.Text = CStr(Me.dgvSearchResults.RowCount) & " duplicate(s)."

            'Refresh the main grid.
            If MainForm.lblLoadedDB.Text = "Compressed Format Audio Index" Then
                DB_MP3_Open()
            ElseIf MainForm.lblLoadedDB.Text = "Compressed Format Video Index" Then
                DB_Video_Open()
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Duplicates Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub OnRowDelete(ByVal sender As Object, ByVal args As System.Data.OleDb.OleDbRowUpdatedEventArgs)
        Dim r_strValue As Integer = 0
        Dim dcSourceCmd As New OleDb.OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)
        If args.StatementType = StatementType.Insert Then
            r_strValue = CInt(dcSourceCmd.ExecuteScalar)
            args.Row("ID") = r_strValue
        End If
    End Sub




    ''' <summary>
    ''' EnableHeadersVisualStyles is turned off so the header colours from My.Settings take effect.
    ''' The grid is passed through the shared dgvAlignment variable to DGV_Alignment.
    ''' </summary>
    Private Sub frmSearchResults_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me.dgvSearchResults
            .EnableHeadersVisualStyles = False
            .BackgroundColor = My.Settings.GridBackColor
            .GridColor = My.Settings.GridBackColor
            .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
            .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
            .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont
            .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
            .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
            dgvAlignment = Me.dgvSearchResults
            Call DGV_Alignment(dgvAlignment)
        End With
    End Sub

    ''' <summary>
    ''' The hover handlers below switch each toolbar button between the enter and leave colours.
    ''' </summary>
    Private Sub tsbSearchResDupDelete_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSearchResDupDelete.MouseEnter
        Me.tsbSearchResDupDelete.ForeColor = colSearchResEnter
    End Sub

    Private Sub tsbSearchResDupDelete_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSearchResDupDelete.MouseLeave
        Me.tsbSearchResDupDelete.ForeColor = colSearchResLeave
    End Sub

    Private Sub tsbSearchResExport_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSearchResExport.MouseEnter
        Me.tsbSearchResExport.ForeColor = colSearchResEnter
    End Sub

    Private Sub tsbSearchResExport_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSearchResExport.MouseLeave
        Me.tsbSearchResExport.ForeColor = colSearchResLeave
    End Sub

    Private Sub tsbSearchResGoto_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSearchResGoto.MouseEnter
        Me.tsbSearchResGoto.ForeColor = colSearchResEnter
    End Sub

    Private Sub tsbSearchResGoto_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSearchResGoto.MouseLeave
        Me.tsbSearchResGoto.ForeColor = colSearchResLeave
    End Sub
End Class
