' Lets the user pick an export format (Excel workbook, Word document or text file) for the data
' shown in the calling window. On load, each format button is enabled only when its checks pass,
' and the "Loading export options..." status on whichever calling form shows it is cleared. A
' format button stores its type in strExportType and then runs Export_Sequence_Start. That routine
' turns strExportOriginate into strExpLocation, chooses a folder for text exports, sets the shared
' export flags, and shows frmWait modally before closing this form.
Imports System.IO

Public Class frmExportOption
    Private Sub frmExportOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim doubExcelVers As Double = 0.0
        Dim doubWordVers As Double = 0.0

        Try
            ' The type is cleared on each load, so a value left over from an earlier export is not
            ' carried in; only the button handlers set it again.
            strExportType = ""

            With Me
                ' All three buttons start disabled, so only the checks below can enable them; if
                ' an exception is thrown partway, the buttons not yet reached stay disabled.
                .btnExportWord.Enabled = False
                .btnExportExcel.Enabled = False
                .btnExportText.Enabled = False
            End With

            doubWordVers = Word_Version()
            doubExcelVers = Excel_Version()

            ' Word needs both an exact match with dblMSOfficeVers and a loaded database other than
            ' the two custom cassette indexes, while Excel needs only the version match.
            If doubWordVers = dblMSOfficeVers Then
                If MainForm.lblLoadedDB.Text <> "Custom Audio Cassette Index" _
                AndAlso MainForm.lblLoadedDB.Text <> "Custom Video Cassette Index" Then
                    btnExportWord.Enabled = True
                End If
            End If

            If doubExcelVers = dblMSOfficeVers Then
                btnExportExcel.Enabled = True
            End If

            If MainForm.lblLoadedDB.Text <> "Custom Audio Cassette Index" _
            AndAlso MainForm.lblLoadedDB.Text <> "Custom Video Cassette Index" Then
                btnExportText.Enabled = True
            End If

            'Clears the label that displays what is going on in MediaManager
            If MainForm.lblStatusLoadMain.Text = "Loading export options..." Then
                ' The ElseIf chain clears only the first form, checked in this order, whose status
                ' label shows the loading text.
                With MainForm
                    .lblStatusLoadMain.Text = ""
                    .lblStatusLoadMain.Image = Nothing
                    .Refresh()
                End With
            ElseIf frmMP3Manager.lblStatusMP3Load.Text = "Loading export options..." Then
                With frmMP3Manager
                    .lblStatusMP3Load.Text = ""
                    .lblStatusMP3Load.Image = Nothing
                    .Refresh()
                End With
            ElseIf frmBatchEdit.lblStatusLoadBatch.Text = "Loading export options..." Then
                With frmBatchEdit
                    .lblStatusLoadBatch.Text = ""
                    .lblStatusLoadBatch.Image = Nothing
                    .Refresh()
                End With
            ElseIf frmSearchResults.lblStatusLoadSR.Text = "Loading export options..." Then
                With frmSearchResults
                    .lblStatusLoadSR.Text = ""
                    .lblStatusLoadSR.Image = Nothing
                    .Refresh()
                End With
            End If

            With ToolTipExport
                .SetToolTip(btnExportExcel, "Excel Workbook")
                .SetToolTip(btnExportWord, "Word Document")
                .SetToolTip(btnExportText, "Text File")
            End With
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Export Options Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Cancel closes the form without running Export_Sequence_Start, so the export location, path
    ''' and flags set there are not assigned.
    ''' </summary>
    Private Sub btnExportOptionCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportOptionCancel.Click
        Me.Close()
    End Sub
    Private Sub Export_Sequence_Start()
        Dim flbTextFile As FolderBrowserDialog

        'Used to determine what to do based on where this option is called from
        If strExportOriginate = "Main" Then
            strExpLocation = "Main"
            ' strOpenDB is assigned only for exports started from the main window.
            strOpenDB = MainForm.lblLoadedDB.Text
        ElseIf strExportOriginate = "Batch" Then
            strExpLocation = "Batch"
        ElseIf strExportOriginate = "Download" Then
            If frmMP3Manager.lblStatusMP3BarDataType.Text = "[File index]" Then
                strExpLocation = "MP3 Search"
            ElseIf frmMP3Manager.lblStatusMP3BarDataType.Text = "[Reject files]" Then
                strExpLocation = "Converted Audio Rejects"
            End If
        ElseIf strExportOriginate = "SearchResults" Then
            If frmSearchResults.tslSearchResultsMain.Text = "Search Results" Then
                strExpLocation = "SearchRes"
            ElseIf Strings.Left(frmSearchResults.Text, 10) = "Duplicates" Then
                strExpLocation = "Duplicates"
            End If
        Else
            MessageBox.Show("The database could not be determined.", "Export Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Determines the folder for a text file export
        If strExportType <> "Excel Workbook" _
        And strExportType <> "Word Document" Then
            ' A saved folder setting is used when present. If that folder is missing, the user may
            ' have it created, and declining exits while leaving this form open.
            If My.Settings.TextFileFolder <> "" Then
                If Directory.Exists(My.Settings.TextFileFolder) = False Then
                    If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        My.Computer.FileSystem.CreateDirectory(My.Settings.TextFileFolder)
                    Else
                        Exit Sub
                    End If
                End If
                strPathText = My.Settings.TextFileFolder
            Else
                ' With no saved folder, a browser rooted at the desktop is shown, and cancelling
                ' it exits without exporting.
                flbTextFile = New FolderBrowserDialog
                With flbTextFile
                    .Description = "Select a folder where to save the text file."
                    .RootFolder = Environment.SpecialFolder.DesktopDirectory
                End With

                If flbTextFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strPathText = flbTextFile.SelectedPath
                Else
                    Exit Sub
                End If
            End If
        End If
        'Displays the Export window showing the current status of what is going on
        blnExpPrint = False

        'Determines the location where MediaManager will export to
        strExpLoc = "ExportOption"

        ' The flags above are set before the modal ShowDialog. Because ShowDialog blocks, this
        ' form closes only after frmWait is dismissed.
        With frmWait
            .Text = "Export in progress"
            .lblWaitMessage.Text = "Data is being exported to " & strExportType & " file format." & vbNewLine & vbNewLine _
                & "This may take a while depending on the amount of data being exported, and the speed of your system."
            .ShowDialog()
        End With

        Me.Close()
    End Sub

    Private Sub btnExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click
        ' These strings must match the comparisons in Export_Sequence_Start exactly, and they also
        ' appear in the wait message.
        strExportType = "Excel Workbook"

        Export_Sequence_Start()
    End Sub

    Private Sub btnExportWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportWord.Click
        strExportType = "Word Document"

        Export_Sequence_Start()
    End Sub

    Private Sub btnExportText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportText.Click
        strExportType = "Text File"

        Export_Sequence_Start()
    End Sub

End Class
