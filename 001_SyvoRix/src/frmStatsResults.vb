''' <summary>
''' A results window lists statistics rows in a grid styled from user settings and lets the user
''' export them as text or jump to the location of one row. Activated sets the title and enables the
''' two toolbar buttons according to whether the grid has rows. A double-click on a data row and the
''' Go To button both run GoToLocation_Stats. It reads the current row's Database and ID, refuses
''' Rejects rows, passes the pair to modGoToLocation.GoToLocation, sets blnCloseForm and closes the
''' form.
''' </summary>
Public Class frmStatsResults
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Text colours for both toolbar buttons, set on mouse enter and restored on mouse leave.
    ''' </summary>
    Dim colStatResEnter As Color = Color.SteelBlue
    Dim colStatResLeave As Color = Color.Gainsboro

    ''' <summary>
    ''' This runs on every activation, not only at load, so the title and buttons follow the grid
    ''' each time the form comes forward. With zero rows both buttons are disabled.
    ''' </summary>
    Private Sub frmStatsResults_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Me.dgvStatsResults.RowCount = 0 Then
            With Me
                .Text = "Statistics Specific Results - No Results"
                .tsbStatResultCopyFile.Enabled = False
                .tsbStatResultGoto.Enabled = False
            End With
        Else
            With Me
                .Text = "Statistics Specific Results"
                .tsbStatResultCopyFile.Enabled = True
                .tsbStatResultGoto.Enabled = True
            End With
        End If
    End Sub

    Private Sub dgvStatsResults_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStatsResults.CellDoubleClick
        ' A header double-click reports RowIndex -1, so clicking a column header never starts
        ' navigation.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Call GoToLocation_Stats()
    End Sub

    Private Sub GoToLocation_Stats()
        Try

            'Check for no row selection
            With Me.dgvStatsResults
                If .RowCount = 0 OrElse .CurrentRow Is Nothing OrElse .CurrentRow.Index = -1 Then
                    Exit Sub
                End If
            End With

            'Update the status strip information
            With Me.lblStatusStatisticsResults
                ' The status is shown before the lookup starts. Refresh forces it to paint,
                ' because the UI thread stays busy until GoToLocation returns.
                .Text = "Loading..."
                .Image = My.Resources.status_wait_16
            End With

            'Refresh the form screen
            Me.Refresh()

            Dim strDB As String
            Dim intID As Integer

            With dgvStatsResults
                ' The grid must have columns named Database and ID. CInt throws on a blank or
                ' non-numeric ID, which lands in the Catch below.
                strDB = CStr(.CurrentRow.Cells("Database").Value)
                intID = CInt(.CurrentRow.Cells("ID").Value)
            End With

            ' A Rejects row is stopped here with a message. The status is cleared and the form
            ' stays open.
            If strDB = "Rejects" Then
                MessageBox.Show("Rejects can not be accessed using this method. Open Reject records from the Compressed Media Manager.", "Rejects", MessageBoxButtons.OK, MessageBoxIcon.Information)
                With Me.lblStatusStatisticsResults
                    .Text = ""
                    .Image = Nothing
                End With
                Exit Sub
            End If

            'Use the GoToLocation routine to open the media location and find the file
            Call modGoToLocation.GoToLocation(strDB, intID)

            ' The shared flag is set before Close, after a successful hand-off.
            blnCloseForm = True
            With Me.lblStatusStatisticsResults
                .Text = ""
                .Image = Nothing
            End With

            Me.Close()

        Catch ex As Exception
            ' On any error the status is cleared and the form stays open so the user can pick
            ' another row.
            With Me.lblStatusStatisticsResults
                .Text = ""
                .Image = Nothing
            End With
            MessageBox.Show("Error: " & ex.Message, "Statistics Transfer Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbStatResultText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatResultCopyFile.Click
        If Me.dgvStatsResults.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The shared export location is set and also passed to Export_Text.
        strExpLocation = "StatRes"

        ' Under Mono a dialog without an owner stays behind a TopMost window, so the folder
        ' dialog and the messages of the export would open behind this one.
        Me.TopMost = False
        Call modExport.Export_Text(strExpLocation)
        ' TopMost is restored only after the export returns, since Export_Text runs synchronously.
        Me.TopMost = True
    End Sub

    Private Sub tsbStatResultGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbStatResultGoto.Click
        Call GoToLocation_Stats()
    End Sub

    Private Sub frmStatsResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me.dgvStatsResults
            ' Header visual styles must be off, or the system theme overrides the header colours
            ' set below.
            .EnableHeadersVisualStyles = False
            .BackgroundColor = My.Settings.GridBackColor
            ' The grid lines use the background colour, so they blend into it.
            .GridColor = My.Settings.GridBackColor

            'Header cells
            .ColumnHeadersDefaultCellStyle.BackColor = My.Settings.HeadBackColor
            .ColumnHeadersDefaultCellStyle.ForeColor = My.Settings.HeadFontColor
            .ColumnHeadersDefaultCellStyle.Font = My.Settings.HeadFont

            'Rows
            .RowsDefaultCellStyle.BackColor = My.Settings.RowBackColor
            .AlternatingRowsDefaultCellStyle.BackColor = My.Settings.RowBackAltColor
            .RowsDefaultCellStyle.ForeColor = My.Settings.RowFontColor
        End With

        ' The grid is stored in the shared dgvAlignment variable before DGV_Alignment is called
        ' with it.
        dgvAlignment = Me.dgvStatsResults
        Call DGV_Alignment(dgvAlignment)

    End Sub

    Private Sub tsbStatResultText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbStatResultCopyFile.MouseEnter
        Me.tsbStatResultCopyFile.ForeColor = colStatResEnter
    End Sub

    Private Sub tsbStatResultText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbStatResultCopyFile.MouseLeave
        Me.tsbStatResultCopyFile.ForeColor = colStatResLeave
    End Sub

    Private Sub tsbStatResultGoto_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbStatResultGoto.MouseEnter
        Me.tsbStatResultGoto.ForeColor = colStatResEnter
    End Sub

    Private Sub tsbStatResultGoto_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbStatResultGoto.MouseLeave
        Me.tsbStatResultGoto.ForeColor = colStatResLeave
    End Sub
End Class
