' Provides an editor for a record's note or lyrics in a rich text box, plus a web search for
' lyrics, a save, a print and a plain-text export. The record comes from the main form: its grid's
' current row, its loaded-database label, and the text boxes on frmDBManager. Save writes the RTF
' twice and keeps the first path in strNoteLyricPrintPath, which is shared outside this form.
' Print and Delete File act only on that path, so they need a save first, and closing the form
' clears it. Menu items are enabled on demand when the Edit or Format dropdown is clicked or the
' context menu is opened.
Imports System.IO
Public Class frmNoteLyric
    ''' <summary>
    ''' The escaped search phrase is appended straight after this prefix, so it becomes the value of
    ''' the q parameter.
    ''' </summary>
    Private Const GOOGLE_SEARCH As String = "http://www.google.com/search?q="
    ''' <summary>
    ''' Hover colours shared by the File, Edit and Format dropdowns: MouseEnter applies the first
    ''' and MouseLeave restores the second.
    ''' </summary>
    Dim colNoteLyricEnter As Color = Color.SteelBlue
    Dim colNoteLyricLeave As Color = Color.Gainsboro

    Private Sub tsddbFile_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbFile.MouseEnter
        tsddbFile.ForeColor = colNoteLyricEnter
    End Sub
    Private Sub tsddbFile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbFile.MouseLeave
        tsddbFile.ForeColor = colNoteLyricLeave
    End Sub
    Private Sub tsddbEdit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbEdit.MouseEnter
        tsddbEdit.ForeColor = colNoteLyricEnter
    End Sub
    Private Sub tsddbEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbEdit.MouseLeave
        tsddbEdit.ForeColor = colNoteLyricLeave
    End Sub
    Private Sub tsddbFormat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbFormat.MouseEnter
        tsddbFormat.ForeColor = colNoteLyricEnter
    End Sub
    Private Sub tsddbFormat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbFormat.MouseLeave
        tsddbFormat.ForeColor = colNoteLyricLeave
    End Sub
#Region "Menu File Items"
    ''' <summary>
    ''' Picks two text boxes on frmDBManager by the exact name of the loaded database. Both must be
    ''' non-empty, or the phrase stays empty and the warning below is shown. For example, artist
    ''' "Queen" and album "Jazz" give "Queen Jazz music lyrics", sent as
    ''' "Queen%20Jazz%20music%20lyrics" after Uri.EscapeDataString.
    ''' </summary>
    Private Sub tsmiNoteLyricFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricFind.Click
        '=== Search the web for the lyrics and show the results on the browser form
        Dim strIMDBSearch As String
        Dim frmFind As frmHelp
        strLoadedDB = MainForm.lblLoadedDB.Text

        Try
            With frmDBManager
                Select Case strLoadedDB
                    Case "Various Artists CD Collection Track Index"
                        If .txtVACompTitle.Text.Length > 0 And .txtVACompArtist.Text.Length > 0 Then
                            strIMDBSearch = .txtVACompTitle.Text & " " & .txtVACompArtist.Text & " music lyrics"
                        Else : strIMDBSearch = ""
                        End If
                    Case "CD Collection Index"
                        If .txtCDArtist.Text.Length > 0 And .txtCDAlbum.Text.Length > 0 Then
                            strIMDBSearch = .txtCDArtist.Text & " " & .txtCDAlbum.Text & " music lyrics"
                        Else : strIMDBSearch = ""
                        End If
                    Case "Vinyl Record Collection Index"
                        If .txtLPArtist.Text.Length > 0 And .txtLPAlbum.Text.Length > 0 Then
                            strIMDBSearch = .txtLPArtist.Text & " " & .txtLPAlbum.Text & " music lyrics"
                        Else : strIMDBSearch = ""
                        End If
                    Case "Original Audio Cassette Index"
                        If .txtCassAuOrArtist.Text.Length > 0 And .txtCassAuOrAlbum.Text.Length > 0 Then
                            strIMDBSearch = .txtCassAuOrArtist.Text & " " & .txtCassAuOrAlbum.Text & " music lyrics"
                        Else : strIMDBSearch = ""
                        End If
                    Case "Wishlists"
                        If .txtWLArtist.Text.Length > 0 And .txtWLTitle.Text.Length > 0 Then
                            strIMDBSearch = .txtWLArtist.Text & " " & .txtWLTitle.Text & " music lyrics"
                        Else : strIMDBSearch = ""
                        End If
                    ' A database name not listed above leaves the handler with no search and no
                    ' message.
                    Case Else : Return
                End Select
            End With
            If strIMDBSearch = "" Then
                MessageBox.Show("There is not enough search data. Artist and title or album are required.", _
                                "Lyric Search", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Uses the default instance of frmHelp and navigates its browser before showing it. Me
            ' is passed as owner so the browser stays above this form. Clearing frmFind drops only
            ' the local reference; the browser form stays open.
            frmFind = frmHelp
            frmFind.Text = "Webbrowser"
            frmFind.WebBrowserHelp.Navigate(GOOGLE_SEARCH & Uri.EscapeDataString(strIMDBSearch))
            frmFind.Show(Me)
            frmFind = Nothing
        Catch exErr As Exception
            MessageBox.Show("Error: " & exErr.Message, "Lyric Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the editor's RTF under a name built from the database ID and the record ID. The Notes
    ''' or Lyrics branch is chosen by the status label text.
    ''' </summary>
    Private Sub tsmiNoteLyricSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricSave.Click
        '=== Copy the Note or lyric to the appropritae directory
        Dim strFolderName As String = tslNoteLyricMain.Text
        Dim strFolderPath As String = ""
        Dim strTextFullPath As String
        Dim strFolderDescription As String
        Dim intID As Integer = 0
        Dim strDBID As String
        Dim strFileNameFix As String
        Dim strTextFolder As String
        Dim strTextObjectType As String = ""

        Try
            strApplicationPath = strAppData & strAppName
            ' Empty text stops here. Otherwise the file-related menu items are enabled at once,
            ' before a folder is picked or anything is written.
            If rtxtNoteLyric.Text = "" Then
                MessageBox.Show("There is nothing to save.", "Notes/Lyrics Save", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                With Me
                    .tsmiNoteLyricCopyFile.Enabled = True
                    .tsmiNoteLyricPrint.Enabled = True
                    .tsmiNoteLyricDelFile.Enabled = True
                    .tsmiNoteLyricSelectAll.Enabled = True
                    .cmnuNLSelectAll.Enabled = True
                End With
            End If
            ' The file name ties the file to one record of one database. For example, database ID
            ' 2 and record ID 17 give "lyrics_2_17.rtf". Saving the same record again writes to
            ' the same name. If the grid has no current row, the exception is shown by the Catch.
            intDGVRow = MainForm.dgvMain.CurrentRow.Index
            intID = CInt(MainForm.dgvMain("ID", intDGVRow).Value)
            strDBID = CStr(Determine_Database_ID())
            Select Case strFolderName
                Case "Notes"
                    ' A configured folder is used as is, created after the user confirms, or the
                    ' save is abandoned on No. An empty setting leaves strFolderPath empty, which
                    ' leads to the folder dialog below.
                    If My.Settings.NoteFolder <> "" Then
                        If Not Directory.Exists(My.Settings.NoteFolder) Then
                            If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                My.Computer.FileSystem.CreateDirectory(My.Settings.NoteFolder)
                            Else : Exit Sub
                            End If
                        End If
                        strFolderPath = My.Settings.NoteFolder : End If
                    strTextFolder = "Notes"
                    strFileNameFix = "notes_" & strDBID & "_" & intID
                    strFolderDescription = "Select a folder where to save the note."
                    strTextObjectType = "note"
                Case "Lyrics"
                    If My.Settings.LyricFolder <> "" Then
                        If Not Directory.Exists(My.Settings.LyricFolder) Then
                            If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                My.Computer.FileSystem.CreateDirectory(My.Settings.LyricFolder)
                            Else : Exit Sub
                            End If
                        End If
                        strFolderPath = My.Settings.LyricFolder : End If
                    strTextFolder = "Lyrics"
                    strFileNameFix = "lyrics_" & strDBID & "_" & intID
                    strFolderDescription = "Select a folder where to save the lyric."
                    strTextObjectType = "lyric"
            End Select
            ' The dialog opens only when no default folder applies, and Cancel abandons the save
            ' with nothing written.
            If strFolderPath = "" Then
                With Me.FolderBrowserDialogNoteLyric
                    .Description = strFolderDescription
                    .RootFolder = Environment.SpecialFolder.DesktopDirectory
                End With
                If FolderBrowserDialogNoteLyric.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strFolderPath = FolderBrowserDialogNoteLyric.SelectedPath
                Else : Exit Sub
                End If
            End If
            ' This path is kept in the shared variable, so Print and Delete File later act on this
            ' copy, not on the one below.
            strNoteLyricPrintPath = strFolderPath & "\" & strFileNameFix & ".rtf"
            '=== Copy the file to the selected folder
            rtxtNoteLyric.SaveFile(strNoteLyricPrintPath)
            '=== Copy the file to Rendaro's private Notes or Lyrics folders
            strTextFullPath = strApplicationPath & "\" & strTextFolder & "\" & strFileNameFix & ".rtf"
            rtxtNoteLyric.SaveFile(strTextFullPath)

            MessageBox.Show("The " & strTextObjectType & " was successfully saved to " & strFolderPath, _
                            "Copy File Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exErr As Exception
            MessageBox.Show("Error: " & exErr.Message, "NoteLyric Save As Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form for its next showing, and clears the shared path so Print and Delete File
    ''' find no file. The menu items are disabled after Clear because Clear raises TextChanged,
    ''' which enables Select All again. Clearing the clipboard discards whatever it holds, including
    ''' text copied from other programs.
    ''' </summary>
    Private Sub frmNoteLyric_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '=== clear the objects
        strNoteLyricPrintPath = ""
        With Me
            .rtxtNoteLyric.Clear()
            .lblNoteLyricRecordDetails.Text = ""
            .tsmiNoteLyricCopyFile.Enabled = False
            .tsmiNoteLyricPrint.Enabled = False
            .tsmiNoteLyricDelFile.Enabled = False
            .tsmiNoteLyricSelectAll.Enabled = False
            .tsmiNoteLyricUndo.Enabled = False
            .tsmiNoteLyricRedo.Enabled = False
            .cmnuNLSelectAll.Enabled = False
        End With
        '=== clear the clipboard
        My.Computer.Clipboard.Clear()
    End Sub
    ''' <summary>
    ''' Hands the saved RTF file to the shell's print verb for its file type, in a hidden window.
    ''' What prints is the last saved copy, so edits made after saving are not included.
    ''' </summary>
    Private Sub tsmiNoteLyricPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricPrint.Click
        '=== Print the file
        If strNoteLyricPrintPath = "" Then
            MessageBox.Show("A file to print could not be identified.", _
                            "Notes/Lyrics Print", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Dim PrintProcess As New System.Diagnostics.ProcessStartInfo
            PrintProcess.UseShellExecute = True
            PrintProcess.Verb = "print"
            PrintProcess.WindowStyle = ProcessWindowStyle.Hidden
            PrintProcess.FileName = strNoteLyricPrintPath
            Process.Start(PrintProcess)
        End If
    End Sub
#End Region
#Region "Menu Format Items"
    ''' <summary>
    ''' A cut is a Copy_Selection followed by blanking the selection, which removes the selected
    ''' text and its formatting.
    ''' </summary>
    Private Sub tsmiNoteLyricCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricCut.Click
        Call Copy_Selection()
        With Me
            .rtxtNoteLyric.SelectedText = ""
            .rtxtNoteLyric.SelectedRtf = ""
        End With
    End Sub
    Private Sub tsmiNoteLyricCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricCopy.Click
        Call Copy_Selection()
    End Sub
    ''' <summary>
    ''' Puts one DataObject on the clipboard carrying three formats, so the receiving program takes
    ''' the richest one it accepts. RTF keeps the formatting, Text is the plain selection, and HTML
    ''' wraps the escaped plain text for HTML_Clipboard_Format. SetDataObject replaces the
    ''' clipboard's previous contents.
    ''' </summary>
    Private Sub Copy_Selection()
        Dim dtoCopy As New DataObject

        dtoCopy.SetData(DataFormats.Rtf, rtxtNoteLyric.SelectedRtf)
        dtoCopy.SetData(DataFormats.Text, rtxtNoteLyric.SelectedText)

        Dim strHTML As String = "<HTML>" & vbCrLf
        strHTML &= "  <HEAD>The Quick Brown Fox</HEAD>" & vbCrLf
        strHTML &= "  <BODY>" & vbCrLf
        ' HTML_Clipboard_Format searches for these two marker comments by exact text to find the
        ' fragment, so they must be kept exactly as written.
        strHTML &= "<!--StartFragment-->" & HTML_Escape(rtxtNoteLyric.SelectedText) & "<!--EndFragment-->" & vbCrLf
        strHTML &= "  </BODY>" & vbCrLf & "</HTML>"
        dtoCopy.SetData(DataFormats.Html, HTML_Clipboard_Format(strHTML))
        Clipboard.SetDataObject(dtoCopy)
    End Sub
    ''' <summary>
    ''' The ampersand is replaced first so the ampersands in the "&amp;lt;" and "&amp;gt;" produced
    ''' afterwards are not escaped a second time. For example, "a&lt;b &amp; c" becomes "a&amp;lt;b
    ''' &amp;amp; c".
    ''' </summary>
    Private Function HTML_Escape(ByVal strText As String) As String
        Return strText.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
    End Function
    ''' <summary>
    ''' Prefixes the HTML with the clipboard HTML header, whose four offsets count UTF-8 bytes from
    ''' the start of the header. Each number is padded to ten digits, so the header formatted with
    ''' zeros is the same length as the final one, and its byte count is StartHTML. That count is 13
    ''' + 22 + 20 + 26 + 24 = 105 bytes. The input must contain both fragment markers.
    ''' </summary>
    Private Function HTML_Clipboard_Format(ByVal strHTML As String) As String
        Const HEADER As String = "Version:0.9" & vbCrLf & "StartHTML:{0:D10}" & vbCrLf & "EndHTML:{1:D10}" & vbCrLf & _
                                 "StartFragment:{2:D10}" & vbCrLf & "EndFragment:{3:D10}" & vbCrLf
        Dim intHeaderLen As Integer = System.Text.Encoding.UTF8.GetByteCount(String.Format(HEADER, 0, 0, 0, 0))
        ' IndexOf returns character positions, so each prefix is re-measured in UTF-8 bytes. This
        ' keeps the offsets right when non-ASCII characters come before the fragment.
        ' StartFragment points just past the start marker and EndFragment at the first byte of the
        ' end marker.
        Dim intStart As Integer = strHTML.IndexOf("<!--StartFragment-->", StringComparison.Ordinal) + "<!--StartFragment-->".Length
        Dim intEnd As Integer = strHTML.IndexOf("<!--EndFragment-->", StringComparison.Ordinal)
        Dim intStartFrag As Integer = intHeaderLen + System.Text.Encoding.UTF8.GetByteCount(strHTML.Substring(0, intStart))
        Dim intEndFrag As Integer = intHeaderLen + System.Text.Encoding.UTF8.GetByteCount(strHTML.Substring(0, intEnd))
        Dim intEndHTML As Integer = intHeaderLen + System.Text.Encoding.UTF8.GetByteCount(strHTML)
        Return String.Format(HEADER, intHeaderLen, intEndHTML, intStartFrag, intEndFrag) & strHTML
    End Function
    Private Sub tsmiNoteLyricPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricPaste.Click
        NoteLyric_Paste()
    End Sub
    ''' <summary>
    ''' Inserts at the caret or over the selection, preferring RTF to keep formatting, then plain
    ''' text. HTML is inserted as its raw string, tags and any clipboard header included, and
    ''' GetText is the last fallback.
    ''' </summary>
    Private Sub NoteLyric_Paste()
        '=== http://www.codeproject.com/KB/cpp/advanced_rich_edit.aspx
        Dim dtoPaste As IDataObject = Clipboard.GetDataObject()
        If dtoPaste.GetDataPresent(DataFormats.Rtf) Then
            rtxtNoteLyric.SelectedRtf = dtoPaste.GetData(DataFormats.Rtf).ToString()
        ElseIf dtoPaste.GetDataPresent(DataFormats.Text) Then
            rtxtNoteLyric.SelectedText = CStr(dtoPaste.GetData(DataFormats.Text))
        ElseIf dtoPaste.GetDataPresent(DataFormats.Html) Then
            rtxtNoteLyric.SelectedText = dtoPaste.GetData(DataFormats.Html).ToString()
        Else
            rtxtNoteLyric.SelectedText = My.Computer.Clipboard.GetText
        End If
    End Sub
    ''' <summary>
    ''' Removes the selection without touching the clipboard, then repaints the box.
    ''' </summary>
    Private Sub tsmiNoteLyricDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricDelText.Click
        With rtxtNoteLyric
            .SelectedText = ""
            .Refresh()
        End With
    End Sub
    Private Sub tsddbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsddbEdit.Click
        NL_Enable_Edit()
    End Sub
    ''' <summary>
    ''' Runs when the Edit dropdown is clicked and before the context menu opens, so the toolbar and
    ''' context items always agree. Cut, Copy and Delete follow whether any text is selected. Paste
    ''' follows only the clipboard's plain-text form, so a clipboard holding no text leaves Paste
    ''' disabled.
    ''' </summary>
    Private Sub NL_Enable_Edit()
        If rtxtNoteLyric.SelectedText.Length > 0 Then
            With Me
                .tsmiNoteLyricCut.Enabled = True
                .tsmiNoteLyricCopy.Enabled = True
                .tsmiNoteLyricDelText.Enabled = True
                .cmnuNLCut.Enabled = True
                .cmnuNLCopy.Enabled = True
                .cmnuNLDelText.Enabled = True
            End With
        Else
            With Me
                .tsmiNoteLyricCut.Enabled = False
                .tsmiNoteLyricCopy.Enabled = False
                .tsmiNoteLyricDelText.Enabled = False
                .cmnuNLCut.Enabled = False
                .cmnuNLCopy.Enabled = False
                .cmnuNLDelText.Enabled = False
            End With
        End If
        If My.Computer.Clipboard.GetText.Length > 0 Then
            tsmiNoteLyricPaste.Enabled = True
            cmnuNLPaste.Enabled = True
        Else
            tsmiNoteLyricPaste.Enabled = False
            cmnuNLPaste.Enabled = False
        End If
    End Sub
    Private Sub tsddbFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsddbFormat.Click
        NL_Enable_Format()
    End Sub
    ''' <summary>
    ''' The font and alignment items in both menus are enabled only while text is selected.
    ''' </summary>
    Private Sub NL_Enable_Format()
        If rtxtNoteLyric.SelectedText.Length > 0 Then
            With Me
                .tsmiNoteLyricFont.Enabled = True
                .tsmiNoteLyricAlignL.Enabled = True
                .tsmiNoteLyricAlignC.Enabled = True
                .tsmiNoteLyricAlignR.Enabled = True
                .cmnuNLFont.Enabled = True
                .cmnuNLAlignL.Enabled = True
                .cmnuNLAlignC.Enabled = True
                .cmnuNLAlignR.Enabled = True
            End With
        Else
            With Me
                .tsmiNoteLyricFont.Enabled = False
                .tsmiNoteLyricAlignL.Enabled = False
                .tsmiNoteLyricAlignC.Enabled = False
                .tsmiNoteLyricAlignR.Enabled = False
                .cmnuNLFont.Enabled = False
                .cmnuNLAlignL.Enabled = False
                .cmnuNLAlignC.Enabled = False
                .cmnuNLAlignR.Enabled = False
            End With
        End If
    End Sub
    Private Sub tsmiNoteLyricFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricFont.Click
        NoteLyric_Font()
    End Sub
    ''' <summary>
    ''' Cancel leaves the selection unchanged, since the Then branch is empty. Any other result
    ''' applies a new Font built from the dialog font's name, size and style, and also applies the
    ''' chosen colour, which the dialog offers because ShowColor is set.
    ''' </summary>
    Private Sub NoteLyric_Font()
        With FontDialogNoteLyric
            .AllowVectorFonts = True
            .AllowVerticalFonts = True
            .ShowEffects = True
            .ShowColor = True
        End With
        If FontDialogNoteLyric.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            With rtxtNoteLyric
                .SelectionFont = New Font(FontDialogNoteLyric.Font.Name, FontDialogNoteLyric.Font.Size, _
                                          FontDialogNoteLyric.Font.Style)
                .SelectionColor = FontDialogNoteLyric.Color
            End With
        End If
    End Sub
    ''' <summary>
    ''' On a right click both enable sets are refreshed first, then the context menu opens at the
    ''' pointer, with e.Location taken relative to the rich text box. If any of this throws, the
    ''' menu is closed.
    ''' </summary>
    Private Sub rtxtNoteLyric_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtxtNoteLyric.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Try
                NL_Enable_Edit()
                NL_Enable_Format()
                cmnuNoteLyric.Show(rtxtNoteLyric, e.Location)
            Catch exErr As Exception

                cmnuNoteLyric.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Undo and Redo mirror the control's own history. Select All is enabled after any change,
    ''' including one that empties the box.
    ''' </summary>
    Private Sub rtxtNoteLyric_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtNoteLyric.TextChanged
        '=== Enable the undo/redo buttons if appropriate.
        With Me
            .tsmiNoteLyricUndo.Enabled = rtxtNoteLyric.CanUndo
            .tsmiNoteLyricRedo.Enabled = rtxtNoteLyric.CanRedo
            .tsmiNoteLyricSelectAll.Enabled = True
            .cmnuNLSelectAll.Enabled = True
        End With
    End Sub
    Private Sub tsmiNoteLyricUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricUndo.Click
        rtxtNoteLyric.Undo()
    End Sub
    Private Sub tsmiNoteLyricRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricRedo.Click
        rtxtNoteLyric.Redo()
    End Sub
    ''' <summary>
    ''' Deletes only the file at the path recorded by the last save, meaning the copy in the chosen
    ''' or default folder. If no file exists there, nothing happens. The editor is cleared and the
    ''' file items disabled only after a successful delete.
    ''' </summary>
    Private Sub tsmiNoteLyricDeleteFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricDelFile.Click
        '=== Delete file if it is in the saves folder
        If My.Computer.FileSystem.FileExists(strNoteLyricPrintPath) Then
            My.Computer.FileSystem.DeleteFile(strNoteLyricPrintPath)
            With Me
                .rtxtNoteLyric.Clear()
                .tsmiNoteLyricCopyFile.Enabled = False
                .tsmiNoteLyricPrint.Enabled = False
                .tsmiNoteLyricDelFile.Enabled = False
            End With

            MessageBox.Show("The file was deleted from the system folder, and not from any user selected folder, where it can be delete manually.", "File Deletion", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Alignment applies to the paragraphs in the selection or at the caret, and is kept when the
    ''' RTF is saved.
    ''' </summary>
    Private Sub tsmiNoteLyricAlignL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricAlignL.Click
        rtxtNoteLyric.SelectionAlignment = HorizontalAlignment.Left

    End Sub

    Private Sub tsmiNoteLyricAlignC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricAlignC.Click
        rtxtNoteLyric.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub tsmiNoteLyricAlignR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricAlignR.Click
        rtxtNoteLyric.SelectionAlignment = HorizontalAlignment.Right
    End Sub
    Private Sub tsmiNoteLyricSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricSelectAll.Click
        rtxtNoteLyric.SelectAll()
    End Sub
    ''' <summary>
    ''' Exports the unformatted text of the editor to a .txt file. The folder is chosen the same way
    ''' as in Save, using its own default-folder setting.
    ''' </summary>
    Private Sub tsmiNoteLyricCopyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricCopyFile.Click
        '=== Pipe the contents of the control to a text file
        Dim strRecDetail As String = lblNoteLyricRecordDetails.Text
        Dim objWriter As StreamWriter = Nothing
        Dim strFileName As String
        Dim strFilePath As String
        Dim strFileNameFix As String

        If rtxtNoteLyric.Text = "" Then Exit Sub

        ' The name is the status label text plus the validated record details, with spaces turned
        ' into underscores and lowercased. For example, "Lyrics" and "Abbey Road" would give
        ' "lyrics_abbey_road.txt", assuming File_Name_Validate leaves "Abbey Road" unchanged.
        strFileNameFix = File_Name_Validate(strRecDetail)
        strFileName = Replace(tslNoteLyricMain.Text & "_" & strFileNameFix, " ", "_").ToLower
        If My.Settings.TextFileFolder <> "" Then
            If Not System.IO.Directory.Exists(My.Settings.TextFileFolder) Then
                If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    My.Computer.FileSystem.CreateDirectory(My.Settings.TextFileFolder)
                Else : Exit Sub
                End If
            End If
            strFilePath = My.Settings.TextFileFolder
        Else
            With Me.FolderBrowserDialogNoteLyric
                .Description = "Select a folder where to save the text file."
                .RootFolder = Environment.SpecialFolder.DesktopDirectory
            End With
            If FolderBrowserDialogNoteLyric.ShowDialog = Windows.Forms.DialogResult.OK Then
                strFilePath = FolderBrowserDialogNoteLyric.SelectedPath
            Else : Exit Sub
            End If

        End If
        Try
            ' StreamWriter replaces any existing file of that name. WriteLine adds a trailing line
            ' break. The Finally disposes the writer even when the write throws.
            objWriter = New StreamWriter(strFilePath & "\" & strFileName & ".txt")
            With objWriter
                objWriter.WriteLine(rtxtNoteLyric.Text)
            End With
            objWriter.Close()
            MessageBox.Show(strFileName & " was saved at " & strFilePath & ".", "Text File Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exErr As Exception
            MessageBox.Show("Error: " & exErr.Message, "Text File Save Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If objWriter IsNot Nothing Then objWriter.Dispose()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Opens the options dialog modally with the folder panel in front. blnOptionsFolders is set
    ''' before ShowDialog, so it is already true while the dialog runs.
    ''' </summary>
    Private Sub tsmiNoteLyricSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNoteLyricSettings.Click
        Clear_Panel_Selection()
        blnOptionsFolders = True
        With frmOptions
            .pnlOptionsFol.BringToFront()
            .ShowDialog()
        End With
    End Sub

#Region "Menu NoteLyric Context Menu"
    ''' <summary>
    ''' The context-menu handlers call the same helpers and set the same properties as the toolbar
    ''' items above, so a change to one should be made to its twin.
    ''' </summary>
    Private Sub tsmiContextSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLSelectAll.Click
        rtxtNoteLyric.SelectAll()
    End Sub
    ''' <summary>
    ''' Like the toolbar Cut, this copies the selection in all three formats before blanking it.
    ''' </summary>
    Private Sub tsmiContextCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLCut.Click
        Copy_Selection()
        With Me
            .rtxtNoteLyric.SelectedText = ""
            .rtxtNoteLyric.SelectedRtf = ""
        End With
    End Sub
    Private Sub tsmiContextCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLCopy.Click
        Copy_Selection()
    End Sub
    Private Sub tsmiContextPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLPaste.Click
        NoteLyric_Paste()
    End Sub
    Private Sub tsmiContextDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLDelText.Click
        With rtxtNoteLyric
            .SelectedText = ""
            .Refresh()
        End With
    End Sub
    Private Sub tsmiContextFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLFont.Click
        NoteLyric_Font()
    End Sub
    Private Sub tsmiContextALeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLAlignL.Click
        rtxtNoteLyric.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub tsmiContextACenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLAlignC.Click
        rtxtNoteLyric.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub tsmiContextARight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuNLAlignR.Click
        rtxtNoteLyric.SelectionAlignment = HorizontalAlignment.Right
    End Sub
#End Region

End Class
