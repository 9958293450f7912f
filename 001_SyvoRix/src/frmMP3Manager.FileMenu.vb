' Handles the manager form's File menu: closing the form, opening one media file in the tag
' reader, showing help and the about box, and starting Word or Excel exports. The open handler
' remembers the last folder and filter index in form fields, but only after the user confirms a
' choice, so the next dialog reopens in the same place. Both export handlers follow the same
' order: check the grid, update the status label, repaint, set strExpLoc to the target, then show
' frmWait modally.
#Region "Imports Statements"

Imports System.IO
Imports System.Environment
Imports System.Data.OleDb
Imports TagLib
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Interop
Imports System.Drawing.Drawing2D
Imports WMPLib
Imports MediaInfoLib
Imports System.ComponentModel
Imports Microsoft.Win32
Imports TagReaderLibrary
#End Region

Partial Public Class frmMP3Manager
    Inherits System.Windows.Forms.Form

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
            Handles MP3CloseTSMI.Click
        Me.Close()

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
            Handles MP3OpenTSMI.Click
        ' The Tag Reader's file box gets the chosen file, and its selection change reads the tags.
        Using dlgOpen As New OpenFileDialog
            With dlgOpen
                .Title = "Open Media File"
                .Filter = "MP3 Files|*.mp3|WMA Files|*.wma|WMV Files|*.wmv"
                ' Restoring the saved filter index and folder lets repeated opens continue where
                ' the previous one ended.
                .FilterIndex = _OpenFileFilterIndex
                .InitialDirectory = _LastOpenFolder
            End With
            ' On Cancel the handler returns before the saved folder and filter index are touched.
            If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
            _LastOpenFolder = Path.GetDirectoryName(dlgOpen.FileName)
            _OpenFileFilterIndex = dlgOpen.FilterIndex
            With frmTagReader
                ' Clearing the list and the cover image first keeps entries and artwork from an
                ' earlier file off the dialog.
                .cbTagReaderFiles.Items.Clear()
                .pbImage.BackgroundImage = Nothing
                .cbTagReaderFiles.Items.Add(dlgOpen.FileName)
                ' Text is set to the entry just added, so the box shows it as the current file.
                .cbTagReaderFiles.Text = dlgOpen.FileName
                ' The call is modal, so this handler waits until the tag reader closes before the
                ' dialog is disposed.
                .ShowDialog()
            End With
        End Using

    End Sub
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
            Handles MP3HelpTSMI.Click
        ' frmHelp gets this form as its owner before ShowHelp runs.
        frmHelp.Owner = Me
        ShowHelp()
    End Sub

    Private Sub AboutMP3ManagerToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                       ByVal e As System.EventArgs) _
            Handles MP3AboutTSMI.Click

        With frmAboutOthers
            .pbAboutOthersIcon.BackgroundImage = My.Resources.compr_media_man_48
            .lblAboutOthersHead.Text = "Compressed Media Manager"

            .lblAboutOthersInfo.Text = "Import your compressed format audio and video media file information " & _
                                        "into the Rendaro MediaManager databases for indexing and statistics." & ControlChars.NewLine & ControlChars.NewLine & _
                                        "Apply filters to edit selected records during the import procedures." & _
                                        " Import data results may vary significantly depending on file name and tag data differences. " & _
                                        "Media formats currently supported for tagging, are mp3, wma, and wmv." & ControlChars.NewLine & ControlChars.NewLine & _
                                        "The compressed format file types, like mp3, refer to various audio and video compression " & _
                                        "formats created for consumer storage, transfer and playback purposes."

            .lblAboutOthersVersion.Text = String.Format(.lblAboutOthersVersion.Text, My.Application.Info.Version.Major, _
                                                        My.Application.Info.Version.Minor, My.Application.Info.Version.Build, _
                                                        My.Application.Info.Version.Revision)
            .lblAboutOthersCopyright.Text = My.Application.Info.Copyright
            .lblAboutOthersMP3Link.Visible = True
            .ShowDialog()
        End With
    End Sub

    Private Sub WordDocumentToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
     Handles WordDocumentToolStripMenuItem.Click
        ' An empty grid means there is nothing to export, so the status label is left unchanged.
        If dgvMP3.Rows.Count = 0 Then
            Exit Sub
        End If
        With lblStatusMP3ExportDownload
            .Text = "Exporting to Word Document..."
            .Image = My.Resources.word_16
        End With
        ' Repainting now lets the new status text and icon appear before the modal wait form takes
        ' over.
        Refresh()
        ' The target is set before frmWait opens, so its value is in place while the dialog is
        ' showing.
        strExpLoc = "MP3Word"

        frmWait.Text = "Export in progress"
        frmWait.lblWaitMessage.Text = "Data is being exported to a Word file format." & _
           ControlChars.NewLine & ControlChars.NewLine & _
           "This may take a while depending on the amount of data being exported, and the speed of your system."

        frmWait.ShowDialog()


    End Sub

    Private Sub ExcelWorkbookToolStripMenuItem_Click(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) _
            Handles ExcelWorkbookToolStripMenuItem.Click
        ' This uses the same guard and order as the Word export, with only the label, icon and
        ' target value changed.
        If dgvMP3.Rows.Count = 0 Then
            Exit Sub
        End If
        With lblStatusMP3ExportDownload
            .Text = "Exporting to Excel Workbook..."
            .Image = My.Resources.excel_16
        End With
        Refresh()
        ' "MP3Excel" is set in place of "MP3Word" before the wait form is shown.
        strExpLoc = "MP3Excel"

        frmWait.Text = "Export in progress"
        frmWait.lblWaitMessage.Text = "Data is being exported to an Excel file format." & _
           ControlChars.NewLine & ControlChars.NewLine & _
           "This may take a while depending on the amount of data being exported, and the speed of your system."

        frmWait.ShowDialog()

    End Sub

End Class
