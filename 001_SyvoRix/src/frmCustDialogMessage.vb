' Shows a message in a scrollable label and lets the user save it as a text file. Closing the form
' clears the label and turns scrolling off, and loading turns scrolling back on, so the form can
' be shown again with new text. The save handler picks a folder, names the file after the form's
' caption, and writes a timestamped header followed by the message.
Imports System.IO

Public Class frmCustDialogMessage
    Private Sub btnCustMessageOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustMessageOK.Click
        Me.Close()
    End Sub
    Private Sub frmCustDialogMessage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lblCustMessage.Text = ""
        pnlCustDialMess.AutoScroll = False
    End Sub
    Private Sub frmCustDialogMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlCustDialMess.AutoScroll = True
        With ToolTipCustDialMess
            .SetToolTip(btnCustMessageCopyFile, "Copy the message to a text file")
        End With
    End Sub
    Private Sub btnCustMessageSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustMessageCopyFile.Click
        ' An empty message saves nothing and raises no folder prompt.
        If lblCustMessage.Text = "" Then
            Exit Sub
        End If
        Dim strFileName As String = Me.Text
        Dim folderPath As String
        ' A configured folder is used first; if it is missing, the user is asked to create it, and
        ' declining cancels the save.
        If My.Settings.TextFileFolder <> "" Then
            If Not Directory.Exists(My.Settings.TextFileFolder) Then
                Dim result As Boolean = (MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes)
                If result Then
                    My.Computer.FileSystem.CreateDirectory(My.Settings.TextFileFolder)
                Else
                    Exit Sub
                End If
            End If
            folderPath = My.Settings.TextFileFolder
        Else
            ' Without a configured folder, the user picks one each time, browsing from the
            ' desktop; cancelling aborts.
            With FolderBrowserDialogCustDialMess
                .Description = "Select a folder where to save the text file."
                .RootFolder = Environment.SpecialFolder.DesktopDirectory
            End With
            Dim result As Boolean = (FolderBrowserDialogCustDialMess.ShowDialog = Windows.Forms.DialogResult.OK)
            If result Then
                folderPath = FolderBrowserDialogCustDialMess.SelectedPath
            Else
                Exit Sub
            End If
        End If
        ' A caption of "Changes" gives "Changes.txt" in the chosen folder, and an existing file of
        ' that name is overwritten.
        Dim fileWriter As StreamWriter = New StreamWriter(folderPath & "\" & strFileName & ".txt")
        fileWriter.WriteLine("Changes as on: " & Now)
        fileWriter.WriteLine("")
        With fileWriter
            fileWriter.WriteLine(lblCustMessage.Text)
        End With
        fileWriter.Close()
        fileWriter.Dispose()
        MessageBox.Show(strFileName & " was saved at " & folderPath & ".", "Text File Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
