Option Explicit On
Option Infer Off

Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.IO

'This module contains the options code and functionality
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Private Sub SaveTextFile_Tools(ByRef swfDGV As DataGridView, ByVal strHeading As String, ByVal strFilename As String)
        Dim intCounter As Integer
        Dim intNrColsToShow As Integer = 0
        Dim intNrRowsToShow As Integer
        Dim intCutLine As Integer
        Dim oWrite As System.IO.StreamWriter
        Dim intEachRow As Integer
        Dim intEachCol As Integer
        Dim intEachChar As Integer
        ' This holds the width of up to four visible columns, filled in display order by
        ' Determine_Tools_Data_Length. The bar is written after every visible column but the
        ' last, so the last column closes the line with no bar.
        Dim strDataLength(3) As String
        Dim strEachCol As String
        Dim objEachRow As Object
        Dim strCellValue As String
        Dim strDirectory As String

        'Determine where the user want to save the file
        With FolderBrowserDialogOptions
            .Description = "Select a folder where to save the text file."
        End With
        ' Cancelling returns before any file is created.
        If FolderBrowserDialogOptions.ShowDialog = DialogResult.OK Then
            strDirectory = FolderBrowserDialogOptions.SelectedPath
        Else : Exit Sub
        End If
        ' The writer creates the file or overwrites one of the same name in the chosen folder.
        oWrite = New System.IO.StreamWriter(strDirectory & "\" & strFilename & ".txt")
        Try

        'Determine which grid (DGV) to be used
        If modDeclarations.blnOptionsCatNr = True Then
            objEachRow = dgvOptCatNr
            strEachCol = cbOptCatSelectDB.Text
        ElseIf modDeclarations.blnOptionsCassDisc = True Then
            objEachRow = dgvOptCass
            If btnOptCassAudio.FlatStyle = FlatStyle.Flat Then
                strEachCol = "AUDIO"
            ElseIf btnOptCassVideo.FlatStyle = FlatStyle.Flat Then
                strEachCol = "VIDEO"
            End If
        ElseIf modDeclarations.blnOptionsVA = True Then
            objEachRow = dgvOptCompSong
        End If

        'Count the number of filled rows
        intNrRowsToShow = objEachRow.Rows.Count

        For intEachCol = 0 To objEachRow.Columns.Count - 1
            If objEachRow.Columns(intEachCol).Visible = True Then
                intNrColsToShow = intNrColsToShow + 1
            End If
        Next intEachCol

        'use the function to determine the length of each column data
        Determine_Tools_Data_Length(strDataLength, objEachRow)

        'Setup the file heading parameters
        oWrite.WriteLine(strHeading) 'Write the heading
        ' The loop runs from 0 to Length, so a 10-character heading gets 11 "=" signs.
        For intEachChar = 0 To strHeading.Length 'Make underline below heading
            oWrite.Write("{0,-1}", "=")
        Next intEachChar
        oWrite.WriteLine("")
        oWrite.WriteLine("")

        'Setup the file column headings parameters
        For intEachCol = 0 To objEachRow.ColumnCount - 1
            With oWrite
                If objEachRow.Columns(intEachCol).Visible = True Then
                    ' Each underscore becomes one space, so the name keeps its length and still
                    ' fits the width measured from Name.
                    strEachCol = Replace(objEachRow.Columns(intEachCol).Name, "_", " ") 'Replace underscores in column names
                    ' Each column is padded left-aligned to its width plus two. A width of 12
                    ' gives the format "{0,-14}", so the header fills 14 characters before the
                    ' bar.
                    .Write("{0,-" & strDataLength(intCounter) + 2 & "}", strEachCol) 'Write the column names
                    ' Each visible column adds its width, two spaces of padding and one bar to the
                    ' line length. Widths 5 and 8 give 7+1 + 10+1 = 19, and the loop from 0 to 19
                    ' then writes 20 characters.
                    intCutLine = intCutLine + (strDataLength(intCounter) + 3)
                    intCounter = intCounter + 1
                    If intCounter < intNrColsToShow Then
                        .Write("|")
                    End If
                End If
            End With
        Next intEachCol
        intCounter = 0 'Reset the column width counter for the next loop

        oWrite.WriteLine("") 'Add a blank line
        For intEachChar = 0 To intCutLine 'Make underline below heading
            oWrite.Write("{0,-1}", "=")
        Next intEachChar
        oWrite.WriteLine("")
        oWrite.WriteLine("")

        'Write the column data to the text file
        For intEachRow = 0 To intNrRowsToShow - 1
            For intEachCol = 0 To objEachRow.ColumnCount - 1
                With oWrite
                    If objEachRow.Columns(intEachCol).Visible = True Then
                        strCellValue = objEachRow.Rows(intEachRow).Cells(intEachCol).Value.ToString
                        ' An empty cell is written as "<missing>" so gaps in the data show up in
                        ' the report.
                        If strCellValue = "" Then
                            strCellValue = "<missing>" 'Show which values are missing due to the various table changes over the years
                        End If
                        .Write("{0,-" & strDataLength(intCounter) + 2 & "}", strCellValue) 'Write the data on a column
                        intCounter = intCounter + 1
                        ' After the last visible column no bar is written.
                        If intCounter < intNrColsToShow Then 'stop so that the last | won't be written on the last column
                            .Write("|")
                        End If
                        strCellValue = ""
                    End If
                End With
            Next intEachCol
            intCounter = 0 'Reset the column width counter for the next loop
            oWrite.WriteLine("") 'Add a blank line

            'Make a separator line between each row
            For intEachChar = 0 To intCutLine
                oWrite.Write("{0,-1}", "-")
            Next intEachChar
            oWrite.WriteLine("")

        Next intEachRow

        'Ending of the file
        oWrite.WriteLine("")
        oWrite.WriteLine("Total records: " & intNrRowsToShow)
        oWrite.WriteLine("")
        oWrite.WriteLine("----End of Report----")
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Text File Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
        oWrite.Close()
        oWrite.Dispose()
        End Try
        MessageBox.Show("'" & strFilename & "' was saved at " & strDirectory & ".", "Text File Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub OnRowDelete(ByVal sender As Object, ByVal args As OleDb.OleDbRowUpdatedEventArgs)
        Dim intNewEntry As Integer = Nothing
        Dim objSubAccessQueries As OleDbCommand

        ' The new key is read with @@IDENTITY on the same connection that ran the insert. A
        ' different connection would not see that insert's identity.
        objSubAccessQueries = New OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        ' Only inserts create a new key. Updates and deletes leave the row's ID as it was.
        If args.StatementType = StatementType.Insert Then
            intNewEntry = objSubAccessQueries.ExecuteScalar
            ' This copies the key the database assigned into the in-memory row, so the grid and
            ' later updates use the real ID.
            args.Row("ID") = intNewEntry
        End If

    End Sub

    Private Sub cbOptCatSelectDB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOptCatSelectDB.SelectedIndexChanged
        ' An empty selection does not start a search for missing catalogue numbers.
        If cbOptCatSelectDB.Text <> "" Then
            FindMissingCatalogNumbers()
        End If

    End Sub

    Private Sub Determine_Tools_Data_Length(ByRef strArrayToolsDataLength As Object, ByRef strFormToolsDGV As Object)
        Dim intGridColCounter As Object
        Dim intGridRowCounter As Object
        Dim intMaxDataLength As Integer = 0
        Dim intEachDataLength As Integer = 0
        Dim intColLength As Integer
        Dim intColumnCounter As Integer = 0
        Dim strCellValue As String = ""

        'Loop through the grid columns to find for valid values
        Try
            For intGridColCounter = 0 To strFormToolsDGV.Columns.Count - 1
                If strFormToolsDGV.Columns(intGridColCounter).visible = True Then
                    For intGridRowCounter = 0 To strFormToolsDGV.Rows.Count - 1
                        strCellValue = strFormToolsDGV.Rows(intGridRowCounter).Cells(intGridColCounter).Value.ToString

                        If strCellValue <> "" Then
                            intEachDataLength = strCellValue.Length 'Get the length of the cell
                            If intEachDataLength = 0 Then ' Data is null, need to find out what that value is
                                intEachDataLength = 9
                            End If
                            If intMaxDataLength < intEachDataLength Then 'Determine which data is larger
                                intMaxDataLength = intEachDataLength
                            End If
                            'Insert a value based on the length of the column name if it is larger than the cell value to prevent spillage into next column
                            intColLength = strFormToolsDGV.Columns(intGridColCounter).Name.Length 'Get the column header name length
                            If intMaxDataLength < intColLength Then 'if column header name is longer than the data length, use the column header name
                                intMaxDataLength = intColLength
                            End If
                            intEachDataLength = 0 'reset this variable to 0 for the next loop
                        ElseIf strCellValue = "" Then
                            intMaxDataLength = Math.Max(intMaxDataLength, CInt(strFormToolsDGV.Columns(intGridColCounter).Name.Length))
                        End If
                    Next intGridRowCounter
                    ' The width is stored in the array as a whole number. The caller adds two to
                    ' it when it builds the padding format.
                    strArrayToolsDataLength(intColumnCounter) = intMaxDataLength 'Save the longest length into this array
                    intColumnCounter = intColumnCounter + 1
                    intMaxDataLength = 0
                End If
            Next intGridColCounter
        Catch ex As System.Exception
            MessageBox.Show("Error: " & ex.Message, "Determine Tools Data Length Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try

    End Sub

    Private Sub checkOptFolMusic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptFolMusic.CheckedChanged
        ' A changed checkbox allows Apply, like the folder changes do.
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub checkOptFolVideo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOptFolVideo.CheckedChanged
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptFolNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptFolNote.Click
        Try
            With FolderBrowserDialogOptions
                .Description = "Select the folder where you would like to save notes."
                .ShowNewFolderButton = True
                ' Browsing starts at the desktop and cannot go above it.
                .RootFolder = Environment.SpecialFolder.DesktopDirectory
            End With
            With Me
                ' Any result other than Cancel takes the selected path.
                If FolderBrowserDialogOptions.ShowDialog <> DialogResult.Cancel Then
                    txtOptFolNote.Text = FolderBrowserDialogOptions.SelectedPath
                    ' This makes the new folder waiting to be saved with Apply.
                    btnOptionsApply.Enabled = True
                End If
            End With
        Catch ex As System.Exception
            MessageBox.Show("Error: " & ex.Message, "Open Note Folder Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnOptFolLyric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptFolLyric.Click
        Try
            With FolderBrowserDialogOptions
                .Description = "Select the folder where you would like to save lyrics."
                .ShowNewFolderButton = True
                .RootFolder = Environment.SpecialFolder.DesktopDirectory
            End With
            With Me
                If FolderBrowserDialogOptions.ShowDialog <> DialogResult.Cancel Then
                    txtOptFolLyric.Text = FolderBrowserDialogOptions.SelectedPath
                    btnOptionsApply.Enabled = True
                End If
            End With
        Catch ex As System.Exception
            MessageBox.Show("Error: " & ex.Message, "Open Lyrics Folder Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnOptFolFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptFolFile.Click
        Try
            With FolderBrowserDialogOptions
                .Description = "Select the folder where you would like to save text files."
                .ShowNewFolderButton = True
                .RootFolder = Environment.SpecialFolder.DesktopDirectory
            End With
            With Me
                If FolderBrowserDialogOptions.ShowDialog <> DialogResult.Cancel Then
                    txtOptFolFile.Text = FolderBrowserDialogOptions.SelectedPath
                    btnOptionsApply.Enabled = True
                End If
            End With
        Catch ex As System.Exception
            MessageBox.Show("Error: " & ex.Message, "Open Text File Folder Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnOptFolNoteClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptFolNoteClear.Click
        With txtOptFolNote
            ' An empty folder is a valid setting, so clearing it can also be applied.
            .Clear()
        End With
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptFolLyricClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptFolLyricClear.Click
        With txtOptFolLyric
            .Clear()
        End With
        btnOptionsApply.Enabled = True
    End Sub

    Private Sub btnOptFolFileClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptFolFileClear.Click
        With txtOptFolFile
            .Clear()
            btnOptionsApply.Enabled = True
        End With
    End Sub

    Private Sub btnOptBackupUseFolderClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptBackupUseFolderClear.Click
        With txtOptBackupUseFolder
            .Clear()
        End With
        btnOptionsApply.Enabled = True
    End Sub

End Class
