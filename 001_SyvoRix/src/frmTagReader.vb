Option Explicit On
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports VirtualSoftware
Imports MP3InfoLibrary
Imports TagReaderLibrary

Public Class frmTagReader
    ''' <summary>
    ''' colTagReadLeave must match the Gainsboro ForeColor set in the designer, or buttons change
    ''' colour after the first hover.
    ''' </summary>
    Dim colTagReadEnter As Color = Color.SteelBlue
    Dim colTagReadLeave As Color = Color.Gainsboro

    'This sub will reset the statusbar at form close
    Private Sub frmTagReader_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        With tsslStatusTagWarning
            .Text = ""
            .Image = Nothing
        End With
        With tsslStatusTagMessage
            .Text = ""
            .Image = Nothing
        End With
        With tsslStatusTagProgress
            .Text = ""
            .Image = Nothing
        End With
        lblTagFileName.Text = ""
    End Sub

    'This sub will set the combobox on form load
    Private Sub frmTagReader_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Focus starts on the file list so a file can be picked with the keyboard.
        Me.ActiveControl = cbTagReaderFiles
    End Sub

    'This sub will allow users to sort/order the listview columns
    Private Sub ListViewTagData_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListViewTagData.ColumnClick
        ' The direction flips on every header click, whichever column was clicked last time.
        If _Ascending = True Then
            _Ascending = False
        Else : _Ascending = True
        End If
        ' Assigning a new sorter makes the ListView sort its items straight away.
        ListViewTagData.ListViewItemSorter = New ListViewItemComparer(e.Column, _Ascending)
    End Sub

    'This sub will provide the user with a description of the currently selected file in the seleciton box
    Private Sub cbTagReaderFiles_MouseHover(sender As Object, e As EventArgs) Handles cbTagReaderFiles.MouseHover
        ' The full path can be longer than the box displays, so the tooltip shows all of it.
        ToolTipTagReader.SetToolTip(cbTagReaderFiles, cbTagReaderFiles.Text)
    End Sub

    'This sub will open the selected tag information and display it in the tag reader
    Private Sub cbTagReaderFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTagReaderFiles.SelectedIndexChanged
        ' OpenFile runs before the status labels are cleared. The branches below read its returned
        ' text, _FileName and _FileType, so this call must stay ahead of them.
        Dim strStatus As String = modImportTag.OpenFile
        Try
            'Clear all controls in the tag reader form
            With Me
                ' Clears messages left from the previously selected file.
                .tsslStatusTagWarning.Text = ""
                .tsslStatusTagWarning.Image = Nothing
                .tsslStatusTagMessage.Text = ""
                .tsslStatusTagMessage.Image = Nothing
                .tsslStatusTagProgress.Text = ""
                .tsslStatusTagProgress.Image = Nothing
            End With
            'Create temporary source path for file preview
            Dim strSource As String = cbTagReaderFiles.Text
            'Show the text of the selected selection item in the file label
            Dim intLength As Integer = (strSource.LastIndexOf(Path.DirectorySeparatorChar) + 1)
            ' Keeps the text after the last path separator ("\" on Windows, "/" here). For
            ' "C:\Music\a.mp3", LastIndexOf gives 8, intLength 9, and Substring(9, 5) gives
            ' "a.mp3". With no separator, intLength is 0 and the whole text is kept.
            Dim strFileName As String = strSource.Substring(intLength, cbTagReaderFiles.Text.Length - intLength)
            lblTagFileName.Text = strFileName
            'Refresh the statusbar text
            Me.Refresh()
            'Print a message to the statusbar
            With tsslStatusTagProgress
                .Text = "Collecting data..."
                .Image = My.Resources.Progress_16
            End With
            'Start the File Selection routine
            If String.IsNullOrEmpty(strStatus) = False AndAlso String.IsNullOrEmpty(_FileName) = True Then
                'If there is any problem in file selection then display an error message
                With tsslStatusTagWarning
                    ' Shown only when OpenFile returned text and _FileName is empty. If _FileName
                    ' is set, the returned text is ignored and the file-type branches decide.
                    .Text = "Error reading tag information: " & strStatus
                    .Image = My.Resources.warning_16
                End With
            ElseIf File.Exists(_FileName) = True AndAlso _FileType = "id3" Then
                'If the file type is MP3, then display the ID3 tag info
                modImportTag.DisplayId3TagData()
                'Display the actual MP3 file properties
                modImportTag.DisplayMP3FileInfo()
            ElseIf File.Exists(_FileName) = True AndAlso (_FileType = "wma" Or _FileType = "wmv") Then
                'If the file type is WMA or WMV then use the MetadataCollector library to get tag info
                _WmaData = New VirtualSoftware.MetadataCollector
                'Call the routine that will read the tags from the WMA and WMV files
                Dim ErrMsg As String = _WmaData.ReturnMetadata(_FileName)
                'If there is any problem in reading the WMA information then display an error message
                If String.IsNullOrEmpty(ErrMsg) = False Then
                    With tsslStatusTagWarning
                        .Text = ErrMsg
                        .Image = My.Resources.warning_16
                    End With
                Else
                    'If no errors then clear the WmaData collections to store new tag data info
                    With tsslStatusTagWarning
                        .Text = ""
                        .Image = Nothing
                    End With
                    ' The old collections are emptied and then replaced by the new collector's, so
                    ' the display routines see only this file's tags.
                    _Attributes.Clear()
                    _DataTypes.Clear()
                    _Values.Clear()
                    _Attributes = _WmaData.Attributes
                    _DataTypes = _WmaData.DataTypes
                    _Values = _WmaData.Values
                    'Display a summary list of the WMx tags
                    modImportTag.DisplayWmaTagData()
                    'Display the actual WMA file properties
                    modImportTag.DisplayWmaFileProperties()
                End If
            ElseIf File.Exists(_FileName) = True AndAlso _FileType <> "id3" AndAlso _FileType <> "wma" AndAlso _FileType <> "wmv" Then
                'If the file type is not MP3, WMA or WMV then inform the user that the file type is not supported for tag reading
                With tsslStatusTagMessage
                    ' Uses the extension of the path, so "clip.avi" gives "AVI file
                    ' type not supported."
                    .Text = Path.GetExtension(cbTagReaderFiles.Text).TrimStart("."c).ToUpper & " file type not supported."
                    .Image = My.Resources.about_16
                End With
            Else
                'If no preview present, clear the data from the listview
                ListViewTagData.Items.Clear()
            End If
        Catch nex As NullReferenceException
            'If there is an error obtaining the file information show a warning
            With tsslStatusTagWarning
                ' A null reference error produces this message. Any other exception shows its own
                ' message, and the progress label is still cleared below.
                .Text = "Error obtaining file information."
                .Image = My.Resources.warning_16
            End With
        Catch ex As Exception
            With tsslStatusTagWarning
                .Text = "Error obtaining file information: " & ex.Message
                .Image = My.Resources.warning_16
            End With
        End Try
        'Clear the statusbar progress
        With tsslStatusTagProgress
            ' This sits outside the Try, so it runs after success and after either Catch.
            .Text = ""
            .Image = Nothing
        End With
    End Sub

    Private Sub tsbTagReadClose_Click(sender As Object, e As EventArgs) Handles tsbTagReadClose.Click
        Me.Close()
    End Sub

    'This sub will allow users to enlarge an image by clicking on it and release it into an enlarged form
    Private Sub pbImage_Click(sender As Object, e As EventArgs) Handles pbImage.Click
        Dim MyImage As Image
        MyImage = pbImage.BackgroundImage
        ' With no album art loaded, a click does nothing.
        If MyImage Is Nothing Then Exit Sub
        ' The viewer gets the same Image object that pbImage shows, and Show opens it without
        ' blocking this form.
        With frmImageView
            .pbImageViewer.BackgroundImageLayout = ImageLayout.Zoom
            .pbImageViewer.BackgroundImage = MyImage
            .Show()
        End With
    End Sub

    Private Sub tsbTagReadClose_MouseEnter(sender As Object, e As EventArgs) Handles tsbTagReadClose.MouseEnter
        tsbTagReadClose.ForeColor = colTagReadEnter
    End Sub

    Private Sub tsbTagReadClose_MouseLeave(sender As Object, e As EventArgs) Handles tsbTagReadClose.MouseLeave
        tsbTagReadClose.ForeColor = colTagReadLeave
    End Sub

    Private Sub tsbTagReaderInfo_Click(sender As Object, e As EventArgs) Handles tsbTagReaderInfo.Click
        MessageBox.Show("Tag Reader currently only supports the following file formats:" & vbNewLine & vbNewLine _
                        & "Windows Media Audio (wma)" & vbNewLine _
                        & "Windows Media Video (wmv)" & vbNewLine _
                        & "ISO-MPEG Audio Layer-3 (mp3)", "Tag Reader Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub tsbTagReaderInfo_MouseEnter(sender As Object, e As EventArgs) Handles tsbTagReaderInfo.MouseEnter
        tsbTagReaderInfo.ForeColor = colTagReadEnter
    End Sub

    Private Sub tsbTagReaderInfo_MouseLeave(sender As Object, e As EventArgs) Handles tsbTagReaderInfo.MouseLeave
        tsbTagReaderInfo.ForeColor = colTagReadLeave
    End Sub
End Class
