' Reads metadata from MP3, WMA and WMV files and either shows it on the tag reader form or writes
' it into the audio and video collection tables. For display, OpenFile sets the file type from the
' path's extension, and the Display routines fill grouped ListView rows through
' ProcessPropertyValue and then size the columns; DisplayWmaTagData and DisplayWmaFileProperties
' read _WmaData, which must already hold the file's metadata. For import, ImportFromTag walks a
' list of paths, loads each file's tags and hands off to GetID3TagData, GetWMATagData or
' GetWMVTagData. Those routines either update matching rows or add new ones through the shared
' data adapters. Module-level _FileName, _FileType and _WmaData carry the current file between
' these steps, so each file must be fully handled before the next one is loaded.
Imports System.IO
Imports System.Collections.Specialized

Module modImportTag

#Region "Constants & Variables List"
    '_________________________
    '-----Variables List-----/
    Public _LastOpenFolder As String

    ''' <summary>
    ''' _FileName holds the path of the file currently being shown or imported. OpenFile and
    ''' ImportFromTag set it, and the reader, display and row-writing routines below read it instead
    ''' of taking a parameter.
    ''' </summary>
    Public _Ascending As Boolean = True, _FileName As String
    ''' <summary>
    ''' Scratch references reused by the display routines; each holds only the last row or group
    ''' created.
    ''' </summary>
    Public _ListViewItem As ListViewItem, _ListViewGroup As ListViewGroup
    ''' <summary>
    ''' _FileType is set from the extension to "id3", "wma", "wmv" or an empty string for anything
    ''' else, and ImportFromTag branches on it.
    ''' </summary>
    Public _OpenFileFilterIndex As Integer = 1, _FileType As String

    ' WMA File variables
    Public _WmaData As VirtualSoftware.MetadataCollector
    ''' <summary>
    ''' During a WMA or WMV import, these three collections are cleared and then replaced by the
    ''' collections of the freshly loaded _WmaData. After an import they refer to the last file's
    ''' metadata lists, not to these initial instances.
    ''' </summary>
    Public _Attributes As New StringCollection()
    Public _DataTypes As New StringCollection()
    Public _Values As New StringCollection()

    ''' <summary>
    ''' Set by GetID3TagData and GetWMATagData while they scan for an existing row with the same
    ''' title and artist; when it stays False a new row is added instead. GetWMVTagData declares its
    ''' own local flag and leaves this one alone.
    ''' </summary>
    Private blnDuplicateFound As Boolean
#End Region

#Region "TagReader Sub-Routines"
    ''' <summary>
    ''' Only the path's extension is examined; the file itself is not opened here. The format icon
    ''' and _FileType are set from it, and the tag list is emptied so the next Display call starts
    ''' from no rows. Returns an empty string on success, otherwise the messages of the caught I/O
    ''' and security exceptions, one per line.
    ''' </summary>
    Public Function OpenFile() As String
        Dim strErrorList As String = ""
        Try
            Dim extension As String
            ' Image is cleared while the format icon goes into BackgroundImage, so only the new
            ' icon is shown.
            frmTagReader.pbFileFormat.Image = Nothing
            frmTagReader.ListViewTagData.Items.Clear()
            _FileName = frmTagReader.cbTagReaderFiles.Text
            ' Lower-casing makes the match case-insensitive, so "Song.MP3" is handled as ".mp3".
            extension = Path.GetExtension(_FileName).ToLower()
            Select Case extension
                Case ".mp3"
                    frmTagReader.pbFileFormat.BackgroundImage = My.Resources.MP3File_48x48
                    _FileType = "id3"
                Case ".wma"
                    frmTagReader.pbFileFormat.BackgroundImage = My.Resources.WMAFile_48x48
                    _FileType = "wma"
                Case ".wmv"
                    frmTagReader.pbFileFormat.BackgroundImage = My.Resources.WMVFile_48x48
                    _FileType = "wmv"
                ' Any other extension, including none at all, gets the unknown icon and an empty
                ' _FileType.
                Case Else
                    frmTagReader.pbFileFormat.BackgroundImage = My.Resources.Unknown_48x48
                    _FileType = ""
            End Select
        Catch ex As UnauthorizedAccessException
            strErrorList &= ex.Message & vbCrLf
        Catch ex As System.Security.SecurityException
            strErrorList &= ex.Message & vbCrLf
        Catch ex As FileNotFoundException
            strErrorList &= ex.Message & vbCrLf
        Catch ex As DirectoryNotFoundException
            strErrorList &= ex.Message & vbCrLf
        Catch ex As IOException
            strErrorList &= ex.Message & vbCrLf
        End Try

        If String.IsNullOrEmpty(strErrorList) Then
            Return ""
        Else
            Return strErrorList
        End If
    End Function 'OpenFile

    ''' <summary>
    ''' Reads the ID3 tag of _FileName and lists its fields under one group. ReturnMetadata reports
    ''' failure as a non-empty message string rather than by throwing. On success the cover picture
    ''' is shown as well and an empty string is returned; on failure the message goes to the status
    ''' strip and is also returned. Any exception is swallowed and the function then returns
    ''' Nothing.
    ''' </summary>
    Public Function DisplayId3TagData() As String
        Try
            Dim strErrorList As String = ""
            Dim reader As New TagReaderLibrary.Id3TagReader()
            strErrorList = reader.ReturnMetadata(_FileName)
            If String.IsNullOrEmpty(strErrorList) Then
                With frmTagReader.ListViewTagData
                    .Items.Clear()
                    ' BeginUpdate stops repainting while rows are added; it is paired with
                    ' EndUpdate below so the list redraws once.
                    .BeginUpdate()
                    ' A new group is added each time this runs. ProcessPropertyValue binds rows to
                    ' it and drops empty values, so tags the file lacks produce no row.
                    _ListViewGroup = .Groups.Add("ID3v2 Tag Information", "ID3v2 Tag Information")
                    ProcessPropertyValue(reader.Id3Version, "ID3 Version", _ListViewGroup)
                    ProcessPropertyValue(reader.TrackName, "Track Name", _ListViewGroup)
                    ProcessPropertyValue(reader.TrackArtist, "Track Artist", _ListViewGroup)
                    ProcessPropertyValue(reader.AlbumTitle, "Album Title", _ListViewGroup)
                    ProcessPropertyValue(reader.AlbumArtist, "Album Artist", _ListViewGroup)
                    ProcessPropertyValue(reader.Genre, "Genre", _ListViewGroup)
                    ProcessPropertyValue(reader.Publisher, "Publisher", _ListViewGroup)
                    ProcessPropertyValue(reader.Year, "Year", _ListViewGroup)

                    ProcessPropertyValue(reader.Subtitle, "Subtitle", _ListViewGroup)
                    ProcessPropertyValue(reader.OriginalAlbumTitle, "Original Album Title", _ListViewGroup)
                    ProcessPropertyValue(reader.PartOfSet, "Part of Set", _ListViewGroup)
                    ProcessPropertyValue(reader.Conductor, "Conductor", _ListViewGroup)
                    ProcessPropertyValue(reader.Lyricist, "Lyricist", _ListViewGroup)
                    ProcessPropertyValue(reader.OriginalArtist, "Original Lyricist", _ListViewGroup)
                    ProcessPropertyValue(reader.Mood, "Mood", _ListViewGroup)
                    ProcessPropertyValue(reader.Key, "Key", _ListViewGroup)
                    ProcessPropertyValue(reader.TrackNumber, "Track Number", _ListViewGroup)
                    ProcessPropertyValue(reader.CompactDiscId, "Compact Disc ID", _ListViewGroup)
                    ProcessPropertyValue(reader.Composer, "Composer", _ListViewGroup)
                    ProcessPropertyValue(reader.BeatsPerMinute, "Beats per Minute", _ListViewGroup)
                    ProcessPropertyValue(reader.OriginalArtist, "Original Artist", _ListViewGroup)
                    ProcessPropertyValue(reader.Comment, "Comment", _ListViewGroup)
                    ProcessPropertyValue(reader.Copyright, "Copyright", _ListViewGroup)
                    ' Columns are sized to their header text after all rows exist and before
                    ' EndUpdate repaints the list.
                    ResizeListViewColumns(frmTagReader.ListViewTagData, System.Windows.Forms.ColumnHeaderAutoResizeStyle.HeaderSize)
                    .EndUpdate()
                End With

                ' The layout depends on how the picture compares with the box. Wider or taller in
                ' either dimension gives Zoom, which shrinks it and keeps its proportions;
                ' otherwise, smaller in either dimension gives Stretch. With a 200x200 box, a
                ' 600x600 cover zooms and a 100x100 one stretches. An exact 200x200 match leaves
                ' the earlier layout as it was.
                If reader.AttachedPicture IsNot Nothing Then
                    frmTagReader.pbImage.BackgroundImage = reader.AttachedPicture
                    Dim imgWidth As Integer = reader.AttachedPicture.Width
                    Dim imgHeight As Integer = reader.AttachedPicture.Height
                    Dim pbWidth As Integer = frmTagReader.pbImage.Width
                    Dim pbHeight As Integer = frmTagReader.pbImage.Height
                    If imgWidth > pbWidth Or imgHeight > pbHeight Then
                        frmTagReader.pbImage.BackgroundImageLayout = ImageLayout.Zoom
                    ElseIf imgWidth < pbWidth Or imgHeight < pbHeight Then
                        frmTagReader.pbImage.BackgroundImageLayout = ImageLayout.Stretch
                    End If
                Else
                    frmTagReader.pbImage.BackgroundImage = Nothing
                End If

                ' Refresh repaints the form so the new rows and picture appear right away.
                frmTagReader.Refresh()
                ' The reader is disposed on both the success and the error path before returning.
                reader.Dispose()
                Return ""
            Else
                ' The error is shown in the status strip with a warning icon as well as returned
                ' to the caller.
                With frmTagReader.tsslStatusTagWarning
                    .Text = "Error reading tag: " & strErrorList
                    .Image = My.Resources.warning_16
                End With
                reader.Dispose()
                Return strErrorList
            End If
        Catch ex As Exception
        End Try

    End Function 'DisplayId3TagData

    ''' <summary>
    ''' Lists the fields already loaded into _WmaData; nothing is read from disk here, so _WmaData
    ''' must hold the current file's metadata before this runs. Duration, bitrate and file size are
    ''' converted to readable text first, and empty fields are skipped by ProcessPropertyValue. The
    ''' embedded picture is laid out by the same rule as the ID3 cover. Any exception ends the
    ''' routine silently.
    ''' </summary>
    Public Sub DisplayWmaTagData()
        Try
            Dim strErrorList As String = ""

            With frmTagReader
                .ListViewTagData.Items.Clear()
                .ListViewTagData.BeginUpdate()
                _ListViewGroup = .ListViewTagData.Groups.Add("WMA/WMV Tag Information", "WMA/WMV Tag Information")
                ProcessPropertyValue(_WmaData.AlbumArtist, "Album Artist", _ListViewGroup)
                ProcessPropertyValue(_WmaData.AlbumTitle, "Album Title", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Author, "Author/Artist", _ListViewGroup)
                ProcessPropertyValue(_WmaData.BeatsPerMinute, "Beats per Minute", _ListViewGroup)
                ' Bitrate goes through FormatBitsPerSecond, so 128000 shows as "128 Kbps".
                ProcessPropertyValue(FormatBitsPerSecond(_WmaData.Bitrate), "Bitrate", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Category, "Category", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Composer, "Composer", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Conductor, "Conductor", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Copyright, "Copyright", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Description, "Description", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Director, "Director", _ListViewGroup)
                ' Duration is divided by 10,000,000 and rounded to whole seconds, then shown as
                ' minutes and seconds because shortTime is True. For example, 2,450,000,000
                ' becomes 245 seconds and then "04:05".
                ProcessPropertyValue(FormatDuration(CInt(_WmaData.Duration / 10000000), True), "Duration", _ListViewGroup)
                ' Shown both scaled and exact. For example, 5,242,880 gives "5.00 MB (5,242,880
                ' bytes)", with separators that follow the current culture.
                ProcessPropertyValue(FormatBytes(CLng(_WmaData.FileSize)) & " (" & _WmaData.FileSize.ToString("#,#") & " bytes)", "Windows Media File Size", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Genre, "Genre", _ListViewGroup)
                ' IsVBR prints as "True" or "False"; since that text is never empty, this row
                ' always appears.
                ProcessPropertyValue(_WmaData.IsVBR.ToString(), "Is VBR (Variable Bit Rate)?", _ListViewGroup)
                ProcessPropertyValue(_WmaData.OriginalAlbumTitle, "Original Album Title", _ListViewGroup)
                ProcessPropertyValue(_WmaData.OriginalArtist, "Original Artist", _ListViewGroup)
                ProcessPropertyValue(_WmaData.OriginalFileName, "Original File Name", _ListViewGroup)
                ProcessPropertyValue(_WmaData.OriginalLyricist, "Original Lyricist", _ListViewGroup)
                ProcessPropertyValue(_WmaData.OriginalReleaseYear, "Original Release Year", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Producer, "Producer", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Publisher, "Publisher", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Rating, "Rating", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Title, "Title", _ListViewGroup)
                ProcessPropertyValue(_WmaData.TrackNumber, "Track Number", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Writer, "Writer", _ListViewGroup)
                ProcessPropertyValue(_WmaData.Year, "Year", _ListViewGroup)
                ResizeListViewColumns(.ListViewTagData, System.Windows.Forms.ColumnHeaderAutoResizeStyle.HeaderSize)
                frmTagReader.ListViewTagData.EndUpdate()

                ' Same layout rule as the ID3 cover: larger than the box in either dimension
                ' zooms, smaller stretches, and an exact match keeps the previous setting.
                If _WmaData.Picture IsNot Nothing Then
                    .pbImage.BackgroundImage = _WmaData.Picture
                    Dim imgWidth As Integer = _WmaData.Picture.Width
                    Dim imgHeight As Integer = _WmaData.Picture.Height
                    Dim pbWidth As Integer = .pbImage.Width
                    Dim pbHeight As Integer = .pbImage.Height
                    If imgWidth > pbWidth Or imgHeight > pbHeight Then
                        .pbImage.BackgroundImageLayout = ImageLayout.Zoom
                    ElseIf imgWidth < pbWidth Or imgHeight < pbHeight Then
                        .pbImage.BackgroundImageLayout = ImageLayout.Stretch
                    End If
                Else
                    .pbImage.BackgroundImage = Nothing
                End If
                .Refresh()
            End With

        Catch ex As Exception
        End Try

    End Sub 'DisplayWmaTagData

    ''' <summary>
    ''' Appends a group of stream and file facts from the MP3 frame reader to the tag list. It does
    ''' not clear the list first, so when it runs after DisplayId3TagData its rows follow the tag
    ''' rows. Enum values become readable labels through Select Case blocks that share strTemp.
    ''' Returns an empty string on success. On failure it unlocks the list, disposes the reader,
    ''' updates the status strip and returns the exception message.
    ''' </summary>
    Public Function DisplayMP3FileInfo() As String
        Dim reader As MP3InfoLibrary.MP3FileInfoReader = Nothing
        Try
            Dim strErrorList As String = ""
            Dim strTemp As String
            ' Construction is inside the Try, so any failure here is handled by the Catch below
            ' while reader is still Nothing.
            reader = New MP3InfoLibrary.MP3FileInfoReader(_FileName)

            If String.IsNullOrEmpty(strErrorList) Then
                With frmTagReader.ListViewTagData
                    .BeginUpdate()
                    _ListViewGroup = .Groups.Add("MP3 File Information", "MP3 File Information")
                    ProcessPropertyValue(FormatBitsPerSecond(reader.Bitrate), "Bitrate", _ListViewGroup)
                    strTemp = ""
                    ' strTemp is cleared before this Select, so a channel mode with no case here
                    ' leaves an empty value that ProcessPropertyValue skips.
                    Select Case reader.ChannelMode
                        Case MP3InfoLibrary.ChannelMode.DualChannel
                            strTemp = "Dual Channel"
                        Case MP3InfoLibrary.ChannelMode.JointStereo
                            strTemp = "Joint Stereo"
                        Case MP3InfoLibrary.ChannelMode.SingleChannel
                            strTemp = "Single Channel"
                        Case MP3InfoLibrary.ChannelMode.Stereo
                            strTemp = "Stereo"
                    End Select
                    ProcessPropertyValue(strTemp, "Channel Mode", _ListViewGroup)
                    ProcessPropertyValue(CStr(reader.Copyright), "Copyright", _ListViewGroup)
                    ' Both the reader's raw Duration number and its own DurationString are listed.
                    Dim intDuration As Long = reader.Duration
                    ProcessPropertyValue(intDuration.ToString(), "Duration (seconds)", _ListViewGroup)
                    ProcessPropertyValue(reader.DurationString, "Duration (formatted)", _ListViewGroup)
                    ' Dates use the current culture's short date and short time forms, joined by a
                    ' space.
                    ProcessPropertyValue(reader.FileCreationTime.ToShortDateString() & " " & reader.FileCreationTime.ToShortTimeString(), "File Creation Date/Time", _ListViewGroup)
                    ProcessPropertyValue(reader.FileFullName, "Full File Name", _ListViewGroup)
                    Dim isFileReadOnly As Boolean = reader.FileIsReadOnly
                    ProcessPropertyValue(isFileReadOnly.ToString(), "Is File Read-Only?", _ListViewGroup)
                    ProcessPropertyValue(reader.FileLastAccessTime.ToShortDateString() & " " & reader.FileLastAccessTime.ToShortTimeString(), "File Last Access Date/Time", _ListViewGroup)
                    ProcessPropertyValue(reader.FileLastWriteTime.ToShortDateString() & " " & reader.FileLastWriteTime.ToShortTimeString(), "File Last Write Date/Time", _ListViewGroup)
                    Dim intFileLength As Long = reader.FileLength
                    ' The "#.#" format prints no decimal part for a whole number. For example,
                    ' 3,145,728 gives "3.00 MB, 3145728 bytes".
                    ProcessPropertyValue(FormatBytes(reader.FileLength) & ", " & intFileLength.ToString("#.#") & " bytes", "File Size", _ListViewGroup)
                    Dim isFileVBR As Boolean = reader.IsVBR
                    ' The Boolean prints as "True" or "False", so this row always appears.
                    ProcessPropertyValue(isFileVBR.ToString(), "Is File VBR (Variable Bit Rate)?", _ListViewGroup)
                    Select Case reader.Layer
                        Case MP3InfoLibrary.LayerType.LayerI
                            strTemp = "MPEG Layer I"
                        Case MP3InfoLibrary.LayerType.LayerII
                            strTemp = "MPEG Layer II"
                        Case MP3InfoLibrary.LayerType.LayerIII
                            strTemp = "MPEG Layer III"
                    End Select
                    ProcessPropertyValue(strTemp, "MPEG Layer", _ListViewGroup)
                    Select Case reader.MpegType
                        Case MP3InfoLibrary.MpegType.Type1
                            strTemp = "MPEG Type 1"
                        Case MP3InfoLibrary.MpegType.Type2
                            strTemp = "MPEG Type 2"
                        Case MP3InfoLibrary.MpegType.Type2_5
                            strTemp = "MPEG Type 2.5"
                    End Select
                    ProcessPropertyValue(strTemp, "MPEG Type", _ListViewGroup)
                    Select Case reader.Protection
                        Case MP3InfoLibrary.ProtectionType.NotProtected
                            strTemp = "Not Protected"
                        Case MP3InfoLibrary.ProtectionType.ProtectedByCrc
                            strTemp = "Protected by CRC (Cyclic Redundancy Check)"
                    End Select
                    ProcessPropertyValue(strTemp, "Protection", _ListViewGroup)
                    ' FormatHertz turns 44,100 into "44.1 KHz".
                    ProcessPropertyValue(FormatHertz(reader.SamplingFrequency), "Sampling Frequency", _ListViewGroup)
                    ResizeListViewColumns(frmTagReader.ListViewTagData, System.Windows.Forms.ColumnHeaderAutoResizeStyle.HeaderSize)
                    frmTagReader.ListViewTagData.EndUpdate()
                    ' The reader is disposed here on success; the Catch disposes it on failure.
                    reader.Dispose()
                    Return ""
                End With
            Else
                With frmTagReader.tsslStatusTagWarning
                    .Text = "Error reading tag: " & strErrorList
                    .Image = My.Resources.warning_16
                End With
                Return strErrorList
            End If

        Catch ex As Exception
            ' EndUpdate balances the BeginUpdate above so the list does not stay frozen when an
            ' exception interrupts filling. The reader is disposed only if its construction
            ' succeeded.
            frmTagReader.ListViewTagData.EndUpdate()
            If reader IsNot Nothing Then reader.Dispose()
            With frmTagReader.tsslStatusTagWarning
                .Text = "Error reading tag: " & ex.Message
                .Image = My.Resources.warning_16
            End With
            Return ex.Message
        End Try

    End Function 'DisplayMP3FileInfo

    ''' <summary>
    ''' Adds a "File Properties" group built from the file-system facts held in _WmaData. The list
    ''' is not cleared here, so when this runs after DisplayWmaTagData these rows join the tag rows
    ''' under their own group. Exceptions are swallowed.
    ''' </summary>
    Public Sub DisplayWmaFileProperties()
        Try
            With frmTagReader.ListViewTagData
                .BeginUpdate()
                _ListViewGroup = .Groups.Add("File Properties", "File Properties")
                ProcessPropertyValue(_WmaData.FileFullName, "Full File Name", _ListViewGroup)
                ProcessPropertyValue(_WmaData.FileCreationTime.ToShortDateString() & " " & _WmaData.FileCreationTime.ToShortTimeString(), "File Creation Date/Time", _ListViewGroup)
                ProcessPropertyValue(_WmaData.FileLastAccessTime.ToShortDateString() & " " & _WmaData.FileLastAccessTime.ToShortTimeString(), "File Last Access Date/Time", _ListViewGroup)
                ProcessPropertyValue(_WmaData.FileLastWriteTime.ToShortDateString() & " " & _WmaData.FileLastWriteTime.ToShortTimeString(), "File Last Write Date/Time", _ListViewGroup)
                ProcessPropertyValue(CStr(_WmaData.FileIsReadOnly), "Is File Read-Only?", _ListViewGroup)
                ' FileLength is the file-system size, listed apart from the media FileSize shown
                ' in the tag group, in the same "scaled (exact bytes)" form.
                ProcessPropertyValue(FormatBytes(_WmaData.FileLength) & " (" & _WmaData.FileLength.ToString("#,#") & " bytes)", "Windows File Size", _ListViewGroup)
                ResizeListViewColumns(frmTagReader.ListViewTagData, System.Windows.Forms.ColumnHeaderAutoResizeStyle.HeaderSize)
                .EndUpdate()
            End With
        Catch ex As Exception
        End Try
    End Sub 'DisplayWmaFileProperties

    ''' <summary>
    ''' Adds one two-column row, with the description first and the value second, bound to the given
    ''' group. Null or empty values are dropped, which is how the display routines hide fields the
    ''' file does not carry.
    ''' </summary>
    Private Sub ProcessPropertyValue(ByVal propValue As String, ByVal description As String, ByVal group As ListViewGroup)
        If Not String.IsNullOrEmpty(propValue) Then
            _ListViewItem = New ListViewItem(group)
            _ListViewItem.Text = description
            _ListViewItem.SubItems.Add(propValue)
            frmTagReader.ListViewTagData.Items.Add(_ListViewItem)
        End If
    End Sub 'ProcessPropertyValue

    ''' <summary>
    ''' Sizes every column of the tag list to the given style once the rows are in.
    ''' </summary>
    Public Sub ResizeListViewColumns(ByVal lv As ListView, ByVal style As ColumnHeaderAutoResizeStyle)
        lv.AutoResizeColumns(style)
    End Sub 'ResizeListViewColumns

    ''' <summary>
    ''' Takes the first three characters of the runtime version string, so "2.0.50727.42" gives
    ''' "2.0".
    ''' </summary>
    Private Function GetFrameworkShortVersion() As String
        Return Environment.Version.ToString.Substring(0, 3)
    End Function 'GetFrameworkShortVersion

    ''' <summary>
    ''' Builds the runtime version as "v&lt;major&gt;.&lt;minor&gt;.&lt;build&gt;", for example
    ''' "v2.0.50727". Only for runtime 2.0 does it read the SP value of that key under the framework
    ''' setup branch of HKLM. A service pack of "0" and any other runtime version both give an empty
    ''' string, and so does a Win32Exception from the registry.
    ''' </summary>
    Private Function GetFrameworkServicePack() As String
        Dim major As String = Environment.Version.Major.ToString()
        Dim minor As String = Environment.Version.Minor.ToString()
        Dim framework As String = "v" & major & "." & minor & "." & _
                                  Environment.Version.Build.ToString
        Dim servicePack As String
        Try
            If major = "2" And minor = "0" Then
                Dim versionKey As Microsoft.Win32.RegistryKey = _
                    Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\" & framework, False)
                servicePack = versionKey.GetValue("SP").ToString
                If servicePack <> "0" Then
                    Return servicePack
                Else
                    Return ""
                End If
            Else
                Return String.Empty
            End If
        Catch ex As System.ComponentModel.Win32Exception
            Return ""
        End Try
    End Function 'GetFrameworkServicePack

    ''' <summary>
    ''' Probes the framework setup keys under HKLM from newest to oldest and stops at the first one
    ''' marked installed. Each probe runs only while highestVersion is still 0.0. A missing key
    ''' makes OpenSubKey return Nothing, and the following GetValue call throws
    ''' NullReferenceException. The inner Catch treats that as "not installed", so the next older
    ''' version is tried. The result is formatted with one decimal, or "0.0" when nothing is found.
    ''' </summary>
    Private Function ReturnHighestFrameworkVersion() As String
        Dim highestVersion As Double = 0.0
        Dim rkVersion As Microsoft.Win32.RegistryKey = Nothing
        Try
            'Framework version 5
            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v5.0")
                    ' A key that exists but lacks the Install value also ends in a
                    ' NullReferenceException, which is handled the same way as a missing key.
                    If rkVersion.GetValue("Install").ToString() = "1" Then
                        highestVersion = 5.0
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            'Framework Version 4.5
            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v4.5")
                    If rkVersion.GetValue("Install").ToString() = "1" Then
                        highestVersion = 4.5
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v4.0")
                    If rkVersion.GetValue("Install").ToString() = "1" Then
                        highestVersion = 4.0
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v3.5")
                    If rkVersion.GetValue("Install").ToString() = "1" Then
                        highestVersion = 3.5
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            ' Version 3.0 is accepted if the main setup key or either of the two component setup
            ' keys below reports an InstallSuccess of "1", rather than an Install value.
            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v3.0\Setup")
                    If rkVersion.GetValue("InstallSuccess").ToString() = "1" Then
                        highestVersion = 3.0
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v3.0\Setup\Windows Communication Foundation")
                    If rkVersion.GetValue("InstallSuccess").ToString() = "1" Then
                        highestVersion = 3.0
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v3.0\Setup\Windows Workflow Foundation")
                    If rkVersion.GetValue("InstallSuccess").ToString() = "1" Then
                        highestVersion = 3.0
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v2.0.50727")
                    If rkVersion.GetValue("Install").ToString() = "1" Then
                        highestVersion = 2.0
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If

            If highestVersion = 0.0 Then
                Try
                    rkVersion = _
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\NET Framework Setup\NDP\v1.1.4322")
                    If rkVersion.GetValue("Install").ToString() = "1" Then
                        highestVersion = 1.1
                    End If
                Catch ex As ArgumentException
                    'The value passed to ReturnHighestFrameworkVersion() is not valid.
                    highestVersion = 0.0
                Catch ex As NullReferenceException
                    'OpenSubKey returned Nothing.
                    highestVersion = 0.0
                End Try
            End If
        Catch ex As System.Security.SecurityException
            'The caller does not have the required permission set.
        Finally
            ' rkVersion holds the last key opened by the probes; it is closed here on every exit
            ' path, including after a SecurityException.
            If Not rkVersion Is Nothing Then
                rkVersion.Close()
            End If
        End Try

        ' The "0.0" format keeps a decimal for whole versions, so 4.0 returns "4.0" rather than
        ' "4".
        Return highestVersion.ToString("0.0")

    End Function 'ReturnHighestFrameworkVersion

#Region "Computer Data Conversion Methods"
    ''' <summary>
    ''' Chooses the unit by binary thresholds, divides by the matching power of 1024 and prints two
    ''' decimals. For example, 1,572,864 bytes gives "1.50 MB" and 512 gives "512 bytes". Negative
    ''' input matches no range and returns an empty string.
    ''' </summary>
    Public Function FormatBytes(ByVal bytes As Long) As String
        'Return formatted Bytes in KB, MB, GB.
        ' 1 GB = 1,073,741,824 bytes (1.073741824E9 bytes)
        ' 1 MB = 1,048,576 bytes (1.048576E6 bytes)
        ' 1 KB = 1024; 
        ' 1 Byte = 1; 0 Bytes is less than one byte.

        Try
            Dim inResult As Double

            If bytes >= 1073741824 Then
                inResult = bytes / 1.073741824E9
                Return String.Format("{0:N2}", inResult) & " GB"
            End If

            ' Each upper bound is one less than the next threshold, so every non-negative value
            ' falls into exactly one range. For example, 1,048,575 stays in KB and prints as
            ' "1,024.00 KB".
            If bytes >= 1048576 And bytes <= 1073741823 Then
                inResult = bytes / 1.048576E6
                Return String.Format("{0:N2}", inResult) & " MB"
            End If

            If bytes >= 1024 And bytes <= 1048575 Then
                inResult = (bytes / 1024.0)
                Return String.Format("{0:N2}", inResult) & " KB"
            End If

            If bytes >= 0 And bytes <= 1023 Then
                Return String.Format("{0:N0}", bytes) & " bytes"
            End If
            Return ""

        Catch ex As Exception
        End Try

    End Function 'FormatBytes

    ''' <summary>
    ''' The MHz and KHz thresholds are powers of 1024, but the divisors are powers of 1000, and
    ''' results print with one decimal. For example, 48,000 gives "48.0 KHz" and 44,100 gives "44.1
    ''' KHz". The GHz threshold is 1,000,000,000.
    ''' </summary>
    Public Function FormatHertz(ByVal hertz As Double) As String
        'Return formatted Hertz into GHz, MHz, KHz, Hz.

        Try
            Dim inResult As Double

            If hertz >= 1000000000 Then
                inResult = hertz / 1.0E9
                Return String.Format("{0:N1}", inResult) & " GHz"
            End If

            If hertz >= 1048576 And hertz <= 1073741823 Then
                inResult = hertz / 1.0E6
                Return String.Format("{0:N1}", inResult) & " MHz"
            End If

            If hertz >= 1024 And hertz <= 1048575 Then
                inResult = (hertz / 1000.0)
                Return String.Format("{0:N1}", inResult) & " KHz"
            End If

            ' Values from 1,000 to 1,023 land in this range, so 1,000 prints as "1,000 Hz" rather
            ' than in KHz.
            If hertz >= 0 And hertz <= 1023 Then
                inResult = hertz
                Return String.Format("{0:N0}", hertz) & " Hz"
            End If

            Return ""

        Catch ex As Exception
        End Try
    End Function 'FormatHertz

    ''' <summary>
    ''' Picks Gbps, Mbps or Kbps with the same mixed thresholds as FormatHertz. It divides by powers
    ''' of 1000 and rounds to a whole number. For example, 128,000 gives "128 Kbps" and 1,411,200
    ''' gives "1 Mbps". Negative rates return an empty string.
    ''' </summary>
    Public Function FormatBitsPerSecond(ByVal bps As Long) As String
        ' Return formatted bits per second (bps) into 
        '   gigabits per second, Gbps = (1000000000 and up)
        '   megabits per second, Mbps = (1048576 (2^20) to 1073741823 (2^30)-1) 
        '   kilobits per second, Kbps = (1024 (2^10) to 1048575 (2^20)-1)
        '   bits per second, Bps 0 to 1023 (2^10)-1

        Try
            Dim inResult As Double

            If bps >= 1000000000 Then
                inResult = bps / 1.0E9
                Return String.Format("{0:N0}", inResult) & " Gbps"
            End If

            If bps >= 1048576 And bps <= 1073741823 Then
                inResult = bps / 1.0E6
                Return String.Format("{0:N0}", inResult) & " Mbps"
            End If

            If bps >= 1024 And bps <= 1048575 Then
                inResult = (bps / 1000.0)
                Return String.Format("{0:N0}", inResult) & " Kbps"
            End If

            If bps >= 0 And bps <= 1023 Then
                inResult = bps
                Return String.Format("{0:N0}", bps) & " bps"
            End If

            Return ""
        Catch ex As Exception
        End Try
    End Function 'FormatBitsPerSecond

    ''' <summary>
    ''' Splits a second count into hours, minutes and seconds and pads each to two digits. Hours
    ''' wrap at 24, and when shortTime is set they are left out altogether. For example, 3,725
    ''' seconds gives "01:02:05", or "02:05" in short form, and 3,600 in short form gives "00:00".
    ''' </summary>
    Public Function FormatDuration(ByVal inSeconds As Integer, ByVal shortTime As Boolean) As String
        Try
            Dim strHours As String = "", strMinutes As String = "", strSeconds As String = ""
            Dim intHours As Integer, intMinutes As Integer, intSeconds As Integer

            intSeconds = inSeconds Mod 60
            ' Int truncates the Double quotient, so 119 seconds gives 1 minute rather than
            ' rounding 1.98 up to 2.
            intMinutes = (Int(inSeconds / 60)) Mod 60
            intHours = (Int(inSeconds / 3600)) Mod 24
            If intHours = 0 Then
                strHours = "00"
            ElseIf intHours <= 9 Then
                strHours = "0" & intHours.ToString.Trim()
            Else
                strHours = intHours.ToString.Trim()
            End If
            If intMinutes = 0 Then
                strMinutes = "00"
            ElseIf intMinutes <= 9 Then
                strMinutes = "0" & intMinutes.ToString.Trim()
            Else
                strMinutes = intMinutes.ToString.Trim()
            End If
            If intSeconds = 0 Then
                strSeconds = "00"
            ElseIf intSeconds <= 9 Then
                strSeconds = "0" & intSeconds.ToString.Trim()
            Else
                strSeconds = intSeconds.ToString.Trim()
            End If

            If shortTime Then
                Return strMinutes & ":" & strSeconds
            Else
                Return (strHours & ":" & strMinutes & ":" & strSeconds)
            End If
        Catch ex As OverflowException
            ' Only an overflow is caught here, and it gives an empty string.
            Return ""
        End Try
    End Function 'FormatDuration
#End Region

#End Region

#Region "Importing from Tag"
    ''' <summary>
    ''' Runs under a BackgroundWorker: it reports progress through it and sets Cancel and Result on
    ''' the DoWorkEventArgs passed in. Blank paths are skipped, unknown types are passed over, and a
    ''' file is read only if it exists. If the adapter a file's type needs is Nothing,
    ''' strMediaImportError is set to "Audio" or "Video" and the whole loop ends. Cancellation
    ''' through the worker is checked once, before the loop; inside it, strProcCancel = "CANCEL"
    ''' stops the loop after the current file.
    ''' </summary>
    Public Sub ImportFromTag(ByVal strFilePaths() As String, ByVal strVideoCat As String, ByVal blnCheckOverwrite As Boolean, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim intNumCol As Integer = 0, currentNumber As Integer = 0, strCount As String = ""
        Dim currentPercent As Integer, intCounter As Integer, strPath As String = strVideoCat

        Try
            ' The shared counter is reset here and raised by each routine that updates or inserts
            ' a row. e.Result therefore counts rows written, which can exceed the number of files
            ' when overwrite updates several matching rows.
            intRecImportCntr = 0
            If worker.CancellationPending Then
                e.Cancel = True
            Else
                For intCounter = 0 To (strFilePaths.Length - 1)
                    If Not strFilePaths(intCounter) = "" Then
                        _FileName = strFilePaths(intCounter)
                        ' The percent is taken before the file is processed, so the first file
                        ' never reports (0 is not above the starting 0) and the last reports less
                        ' than 100. With 8 paths, the fifth (index 4) reports 50. Progress is
                        ' reported only when the whole percent rises, which caps the events at
                        ' about 100 for long lists.
                        currentPercent = CInt(CSng(intCounter) / CSng(strFilePaths.Length) * 100)

                        If currentPercent > currentNumber Then
                            currentNumber = currentPercent
                            worker.ReportProgress(currentPercent, "Processing " & _FileName)
                        End If

                        ' Same mapping as OpenFile: .mp3 becomes "id3", .wma and .wmv keep their
                        ' names, and anything else becomes an empty string.
                        Dim fileExtension = Path.GetExtension(_FileName).ToLower()
                        Select Case fileExtension
                            Case ".mp3"
                                _FileType = "id3"
                            Case ".wma"
                                _FileType = "wma"
                            Case ".wmv"
                                _FileType = "wmv"
                            Case Else
                                _FileType = ""
                        End Select

                        ' Audio types need g_daMP3 and video needs g_daVideoCol. When the needed
                        ' one is Nothing the whole import stops, not just this file, and the error
                        ' text names the kind that could not be handled.
                        If _FileType = "id3" Or _FileType = "wma" Then
                            If IsNothing(g_daMP3) Then
                                strMediaImportError = "Audio"
                                Exit For
                            Else
                                strMediaImportError = String.Empty
                            End If
                        ElseIf _FileType = "wmv" Then
                            If IsNothing(g_daVideoCol) Then
                                strMediaImportError = "Video"
                                Exit For
                            Else
                                strMediaImportError = String.Empty
                            End If
                        End If

                        ' Errors while importing one file are caught here so the loop moves on to
                        ' the next path.
                        Try
                            If (File.Exists(_FileName) AndAlso _FileType = "id3") Then
                                intNumCol += 1
                                GetID3TagData(fileExtension, blnCheckOverwrite)

                            ElseIf (File.Exists(_FileName) AndAlso _FileType = "wma") Then
                                ' A new collector is created for each file. ReturnMetadata reports
                                ' failure by returning a message, which is shown on the manager
                                ' form's status label, and that file is skipped.
                                _WmaData = New VirtualSoftware.MetadataCollector()
                                Dim strError As String = _WmaData.ReturnMetadata(_FileName)
                                If Not String.IsNullOrEmpty(strError) Then
                                    With frmMP3Manager.lblStatusMP3Error
                                        .Text = "Error: " & strError
                                        .Image = My.Resources.warning_16
                                    End With

                                Else
                                    ' The old collections are cleared, and then the module fields
                                    ' are pointed at the collector's own collections, so they
                                    ' describe the file just loaded.
                                    _Attributes.Clear()
                                    _DataTypes.Clear()
                                    _Values.Clear()
                                    _Attributes = _WmaData.Attributes
                                    _DataTypes = _WmaData.DataTypes
                                    _Values = _WmaData.Values
                                    intNumCol += 1
                                    GetWMATagData(fileExtension, blnCheckOverwrite)
                                End If
                            ElseIf (File.Exists(_FileName) AndAlso _FileType = "wmv") Then
                                _WmaData = New VirtualSoftware.MetadataCollector()
                                Dim strError As String = _WmaData.ReturnMetadata(_FileName)
                                If Not String.IsNullOrEmpty(strError) Then
                                    With frmMP3Manager.lblStatusMP3Error
                                        .Text = "Error: " & strError
                                        .Image = My.Resources.warning_16
                                    End With
                                Else

                                    _Attributes.Clear()
                                    _DataTypes.Clear()
                                    _Values.Clear()
                                    _Attributes = _WmaData.Attributes
                                    _DataTypes = _WmaData.DataTypes
                                    _Values = _WmaData.Values
                                    intNumCol += 1
                                    ' The caller's video category is passed through and stored on
                                    ' the video row.
                                    GetWMVTagData(fileExtension, strPath, blnCheckOverwrite)
                                End If
                            End If

                        Catch exNull As NullReferenceException
                            ' A null reference while importing one file clears Err and moves on;
                            ' any other exception is dropped for that file too.
                            Err.Clear()
                        Catch ex As Exception
                            ' Error will be trapped and  skipped.
                        End Try
                    End If
                    ' Checked after each path, including blank ones, so a cancel request takes
                    ' effect between files.
                    If strProcCancel = "CANCEL" Then
                        Exit For
                    End If
                Next
                ' Reached only when the loop ran; when cancellation was pending at the start,
                ' e.Result is left unset.
                e.Result = intRecImportCntr
            End If
        Catch exInvalid As InvalidCastException
        Catch ex As Exception
            ' Other exceptions are rethrown, and BackgroundWorker hands them to its completion
            ' event as the error. An InvalidCastException instead ends the import quietly without
            ' setting e.Result.
            Throw
        End Try

    End Sub 'ImportFromTag

    ''' <summary>
    ''' Reads the ID3 tag and MP3 stream details of _FileName and writes them to g_dtMP3, either
    ''' overwriting rows whose title and artist match or adding a new row. Numeric genres are
    ''' replaced by their names from g_dtGenreOfficial. The year is kept only if it converts to an
    ''' integer and has at most four characters. Nothing is written when the title or the artist is
    ''' empty, which includes the case where the tag could not be read.
    ''' </summary>
    Private Sub GetID3TagData(ByVal strFileExt As String, ByVal blnCheckOverwrite As Boolean)
        Dim strTrackName As String = "", strTrackArtist As String = ""
        Dim strAlbumTitle As String = "", strAlbumArtist As String = "", strGenre As String = ""
        Dim strYear As String = "", strBitrate As String = "", strFileExtension As String = ""
        Dim strError As String = "", strComposer As String = ""
        Dim reader As New TagReaderLibrary.Id3TagReader()
        Dim intCounter As Integer = 0, strDuration As String = ""

        Try
            strError = reader.ReturnMetadata(_FileName)
            If String.IsNullOrEmpty(strError) Then
                ' Each of the four text fields falls back to the "<missing>" marker when absent.
                ' The marker is stored as text if only one of title and artist is absent.
                If Not String.IsNullOrEmpty(reader.TrackName) Then strTrackName = reader.TrackName.Trim() Else strTrackName = "<missing>"
                If Not String.IsNullOrEmpty(reader.TrackArtist) Then strTrackArtist = reader.TrackArtist.Trim() Else strTrackArtist = "<missing>"
                If Not String.IsNullOrEmpty(reader.AlbumTitle) Then strAlbumTitle = reader.AlbumTitle.Trim() Else strAlbumTitle = "<missing>"
                If Not String.IsNullOrEmpty(reader.AlbumArtist) Then strAlbumArtist = reader.AlbumArtist.Trim() Else strAlbumArtist = "<missing>"

                ' Doublecheck that if Track Artist and Track Name come back empty, make sure they are blanked out when inserted into the MusicDB.
                If strTrackArtist = "<missing>" And strTrackName = "<missing>" Then
                    strTrackArtist = ""
                    strTrackName = ""
                End If

                Dim strGenreNum As String = reader.Genre
                If Not String.IsNullOrEmpty(strGenreNum) Then
                    ' The genre text is reduced to its digits. For example, "(17)" becomes "17",
                    ' which is looked up by Genre_Number to take its Genre_Name, while "Rock" has
                    ' no digits and is kept as written. If a number has no match, the genre stays
                    ' empty. The primary key is set on each call so that Rows.Find can search that
                    ' column.
                    Dim strGenreNumAlphaNum = OnlyAlphaNumericChars(strGenreNum)
                    If strGenreNumAlphaNum = "" Then
                        strGenre = reader.Genre
                    Else
                        dcDataCol(0) = g_dtGenreOfficial.Columns("Genre_Number")
                        g_dtGenreOfficial.PrimaryKey = dcDataCol
                        drDataRow = g_dtGenreOfficial.Rows.Find(strGenreNumAlphaNum)
                        If drDataRow IsNot Nothing Then strGenre = drDataRow("Genre_Name").ToString
                    End If
                End If

                strYear = reader.Year
                strFileExtension = strFileExt
                strComposer = reader.Composer

                Try
                    ' CInt throws for non-numeric text such as "unknown", and text longer than
                    ' four characters, such as "20041", is rejected; both leave the year empty.
                    Dim tempYear As Integer = CInt(strYear)
                    If strYear.Length > 4 Or Not IsNumeric(tempYear) Then
                        strYear = ""
                    End If
                Catch ex As Exception
                    strYear = ""
                End Try
            End If
            ' The tag reader is released before the stream reader is created for the same path.
            ' That step runs even if the tag read failed, so bitrate and duration are gathered
            ' either way.
            reader.Dispose()

            Dim mp3 As New MP3InfoLibrary.MP3FileInfoReader(_FileName)
            strBitrate = FormatBitsPerSecond(mp3.Bitrate)
            strDuration = mp3.DurationString
            mp3.Dispose()

        Catch ex As Exception
        End Try

        Try
            ' The And here evaluates both sides, and a row is written only when title and artist
            ' are both non-empty.
            If Not String.IsNullOrEmpty(strTrackName) And Not String.IsNullOrEmpty(strTrackArtist) Then
                ' With overwrite checking on, every row whose title and artist match (ignoring
                ' case) is updated in place and saved at once, and each match adds one to the
                ' import count. A new row is added only when none matched. With checking off, a
                ' new row is added whether or not a duplicate exists.
                If blnCheckOverwrite Then
                    blnDuplicateFound = False
                    For recCntr As Integer = 0 To (g_dtMP3.Rows.Count - 1)
                        If (LCase(g_dtMP3.Rows(recCntr)("TrackTitle")) = LCase(strTrackName)) AndAlso _
                        (LCase(g_dtMP3.Rows(recCntr)("TrackArtist")) = LCase(strTrackArtist)) Then
                            drDataRow = g_dtMP3.Rows(recCntr)
                            drDataRow("TrackTitle") = strTrackName
                            drDataRow("TrackArtist") = strTrackArtist
                            drDataRow("AlbumTitle") = strAlbumTitle
                            drDataRow("AlbumArtist") = strAlbumArtist
                            drDataRow("Genre") = strGenre
                            drDataRow("ReleaseYear") = strYear
                            drDataRow("FileExtension") = strFileExtension
                            drDataRow("BitRate") = strBitrate
                            drDataRow("ImportFrom") = "TAG"
                            ' Paths of 256 characters or more are stored as an empty FilePath
                            ' instead.
                            If (_FileName.Length < 256) Then
                                drDataRow("FilePath") = _FileName
                            Else
                                drDataRow("FilePath") = ""
                            End If
                            drDataRow("Composer") = strComposer
                            drDataRow("Duration") = strDuration
                            ' RefreshSchema makes the command builder regenerate its commands
                            ' before Update sends the changed row to the database.
                            g_cbMP3.RefreshSchema()
                            g_daMP3.Update(g_dtMP3)
                            blnDuplicateFound = True
                            intRecImportCntr += 1

                        End If
                    Next
                    If Not blnDuplicateFound Then
                        TagImportAudio_AddNew(strTrackName, strTrackArtist, strAlbumTitle, strAlbumArtist, strGenre, _
                                              strYear, strFileExtension, strBitrate, strComposer, strDuration)
                    End If
                ElseIf Not blnCheckOverwrite Then
                    TagImportAudio_AddNew(strTrackName, strTrackArtist, strAlbumTitle, strAlbumArtist, strGenre, _
                                          strYear, strFileExtension, strBitrate, strComposer, strDuration)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "ID3 Tag Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub 'GetID3TagData

    ''' <summary>
    ''' Follows the same import rules as GetID3TagData, but the fields come from _WmaData, which
    ''' ImportFromTag has already loaded. Comparing a field with "" treats Nothing the same as
    ''' empty, so both fall back to "&lt;missing&gt;". During the write, invalid-operation and
    ''' null-reference failures are dropped without a message; other errors are shown in a message
    ''' box.
    ''' </summary>
    Private Sub GetWMATagData(ByVal strFileExt As String, ByVal blnCheckOverwrite As Boolean)
        Dim strTrackName As String = "", strTrackArtist As String = ""
        Dim strAlbumTitle As String = "", strAlbumArtist As String = ""
        Dim strYear As String = "", strBitrate As String = ""
        Dim strFileExtension As String = "", strGenre As String = ""
        Dim strComposer As String = "", strDuration As String = ""

        If Not _WmaData.Title = "" Then strTrackName = _WmaData.Title.Trim(" "c) Else strTrackName = "<missing>"
        If Not _WmaData.Author = "" Then strTrackArtist = _WmaData.Author.Trim(" "c) Else strTrackArtist = "<missing>"
        If Not _WmaData.AlbumTitle = "" Then strAlbumTitle = _WmaData.AlbumTitle.Trim(" "c) Else strAlbumTitle = "<missing>"
        If Not _WmaData.AlbumArtist = "" Then strAlbumArtist = _WmaData.AlbumArtist.Trim(" "c) Else strAlbumArtist = "<missing>"

        ' Blanking both makes the write check below fail, so a file with neither title nor author
        ' is not imported.
        If (strTrackArtist = "<missing>") And (strTrackName = "<missing>") Then
            strTrackArtist = ""
            strTrackName = ""
        End If

        ' The genre is resolved as for ID3: its digits are looked up by Genre_Number, and text
        ' without digits is kept as written.
        Dim strGenreNum As String = _WmaData.Genre
        If Not strGenreNum = "" Then
            Dim strGenreNumAlphaNum = OnlyAlphaNumericChars(strGenreNum)
            If strGenreNumAlphaNum = "" Then
                strGenre = _WmaData.Genre
            Else
                dcDataCol(0) = g_dtGenreOfficial.Columns("Genre_Number")
                g_dtGenreOfficial.PrimaryKey = dcDataCol
                drDataRow = g_dtGenreOfficial.Rows.Find(strGenreNumAlphaNum)
                If drDataRow IsNot Nothing Then strGenre = drDataRow("Genre_Name").ToString
            End If
        End If
        strYear = _WmaData.Year
        strBitrate = FormatBitsPerSecond(_WmaData.Bitrate)
        strFileExtension = strFileExt
        strComposer = _WmaData.Composer
        ' The duration is rounded to whole seconds and stored as minutes and seconds only, so an
        ' hour or more loses its hour part. For example, 3,725 seconds is stored as "02:05".
        strDuration = FormatDuration(CInt(_WmaData.Duration / 10000000), True).ToString()

        Try
            Dim tempYear As Integer = CInt(strYear)
            If strYear.Length > 4 Or Not IsNumeric(tempYear) Then
                strYear = ""
            End If
        Catch ex As Exception
            strYear = ""
        End Try

        Try
            ' Add WMA Tag to Music Database
            If Not String.IsNullOrEmpty(strTrackName) And Not String.IsNullOrEmpty(strTrackArtist) Then
                ' Duplicate handling mirrors GetID3TagData: every case-insensitive
                ' title-and-artist match is updated and saved, and a new row is added only when
                ' none matched.
                If blnCheckOverwrite = True Then
                    blnDuplicateFound = False
                    For recCntr As Integer = 0 To (g_dtMP3.Rows.Count - 1)
                        If (LCase(g_dtMP3.Rows(recCntr)("TrackTitle")) = LCase(strTrackName)) AndAlso _
                        (LCase(g_dtMP3.Rows(recCntr)("TrackArtist")) = LCase(strTrackArtist)) Then
                            drDataRow = g_dtMP3.Rows(recCntr)
                            drDataRow("TrackTitle") = strTrackName
                            drDataRow("TrackArtist") = strTrackArtist
                            drDataRow("AlbumTitle") = strAlbumTitle
                            drDataRow("AlbumArtist") = strAlbumArtist
                            drDataRow("Genre") = strGenre
                            drDataRow("ReleaseYear") = strYear
                            drDataRow("FileExtension") = strFileExtension
                            drDataRow("BitRate") = strBitrate
                            drDataRow("ImportFrom") = "TAG"
                            If (_FileName.Length < 256) Then
                                drDataRow("FilePath") = _FileName
                            Else
                                drDataRow("FilePath") = ""
                            End If
                            drDataRow("Composer") = strComposer
                            drDataRow("Duration") = strDuration
                            g_cbMP3.RefreshSchema()
                            g_daMP3.Update(g_dtMP3)
                            blnDuplicateFound = True
                            intRecImportCntr += 1
                        End If
                    Next
                    If Not blnDuplicateFound Then
                        TagImportAudio_AddNew(strTrackName, strTrackArtist, strAlbumTitle, strAlbumArtist, strGenre, _
                                              strYear, strFileExtension, strBitrate, strComposer, strDuration)
                    End If
                ElseIf Not blnCheckOverwrite Then
                    TagImportAudio_AddNew(strTrackName, strTrackArtist, strAlbumTitle, strAlbumArtist, strGenre, _
                                          strYear, strFileExtension, strBitrate, strComposer, strDuration)
                End If
            End If

        Catch exInvalid As InvalidOperationException
        Catch exNull As NullReferenceException
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "WMA Tag Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub 'GetWMATagData

    ''' <summary>
    ''' Imports a WMV's title, author, genre, year, bitrate, composer and duration into
    ''' g_dtVideoCol, and stores the caller's category as VideoCategory. It uses the same
    ''' "&lt;missing&gt;" fallback, year check and duplicate handling as the audio importers. It
    ''' declares its own blnDuplicateFound, so the module-level flag is left untouched. During the
    ''' write, null-reference failures are dropped silently and other errors are shown in a message
    ''' box.
    ''' </summary>
    Private Sub GetWMVTagData(ByVal strFileExt As String, ByVal strVideoCat As String, ByVal blnCheckOverwrite As Boolean)
        Dim blnDuplicateFound As Boolean
        Dim strVideoTitle As String = "", strVideoArtist As String = "", _
            strYear As String = "", strBitrate As String = "", strFileExtension As String = "", _
            strGenre As String = "", strCategory As String = "", strComposer As String = "", _
            strDuration As String = ""

        ' Only title and author get the "<missing>" fallback; no album fields are read for video.
        If Not _WmaData.Title = "" Then strVideoTitle = _WmaData.Title.Trim(" "c) Else strVideoTitle = "<missing>"
        If Not _WmaData.Author = "" Then strVideoArtist = _WmaData.Author.Trim(" "c) Else strVideoArtist = "<missing>"

        If (strVideoArtist = "<missing>") And (strVideoTitle = "<missing>") Then
            strVideoArtist = ""
            strVideoTitle = ""
        End If

        Dim strGenreNum As String = _WmaData.Genre
        If Not strGenreNum = "" Then
            Dim strGenreNumAlphaNum = OnlyAlphaNumericChars(strGenreNum)
            If strGenreNumAlphaNum = "" Then
                strGenre = _WmaData.Genre
            Else
                dcDataCol(0) = g_dtGenreOfficial.Columns("Genre_Number")
                g_dtGenreOfficial.PrimaryKey = dcDataCol
                drDataRow = g_dtGenreOfficial.Rows.Find(strGenreNumAlphaNum)
                strGenre = drDataRow("Genre_Name").ToString
            End If
        End If
        strYear = _WmaData.Year
        strBitrate = FormatBitsPerSecond(_WmaData.Bitrate)
        strFileExtension = strFileExt
        ' The category comes from ImportFromTag's strVideoCat, so every WMV in one import receives
        ' the same category.
        strCategory = strVideoCat
        strComposer = _WmaData.Composer
        strDuration = FormatDuration(CInt(_WmaData.Duration / 10000000), True).ToString()

        Try
            Dim tempYear As Integer = CInt(strYear)
            If strYear.Length > 4 Or Not IsNumeric(tempYear) Then
                strYear = ""
            End If
        Catch ex As Exception
            strYear = ""
        End Try

        Try
            ' Add WMV to Video Collection
            If Not String.IsNullOrEmpty(strVideoTitle) And Not String.IsNullOrEmpty(strVideoArtist) Then
                If blnCheckOverwrite = True Then
                    blnDuplicateFound = False
                    ' Video duplicates are matched on VideoTitle and VideoArtist, ignoring case,
                    ' and each match is updated and saved through g_daVideoCol.
                    For recCntr As Integer = 0 To (g_dtVideoCol.Rows.Count - 1)
                        If (LCase(g_dtVideoCol.Rows(recCntr)("VideoTitle")) = LCase(strVideoTitle)) AndAlso _
                        (LCase(g_dtVideoCol.Rows(recCntr)("VideoArtist")) = LCase(strVideoArtist)) Then
                            drDataRow = g_dtVideoCol.Rows(recCntr)
                            drDataRow("VideoTitle") = strVideoTitle
                            drDataRow("VideoArtist") = strVideoArtist
                            drDataRow("Genre") = strGenre
                            drDataRow("ReleaseYear") = strYear
                            drDataRow("VideoCategory") = strCategory
                            drDataRow("FileExtension") = strFileExtension
                            drDataRow("BitRate") = strBitrate
                            drDataRow("ImportFrom") = "TAG"
                            If (_FileName.Length < 256) Then
                                drDataRow("FilePath") = _FileName
                            Else
                                drDataRow("FilePath") = ""
                            End If
                            drDataRow("Composer") = strComposer
                            drDataRow("Duration") = strDuration
                            g_cbVideoCol.RefreshSchema()
                            g_daVideoCol.Update(g_dtVideoCol)
                            blnDuplicateFound = True
                            intRecImportCntr += 1
                        End If
                    Next
                    If Not blnDuplicateFound Then
                        TagImportVideo_AddNew(strVideoTitle, strVideoArtist, strGenre, _
                                                strYear, strCategory, strFileExtension, _
                                                strBitrate, strComposer, strDuration)
                    End If
                ElseIf Not blnCheckOverwrite Then
                    TagImportVideo_AddNew(strVideoTitle, strVideoArtist, strGenre, _
                                            strYear, strCategory, strFileExtension, _
                                            strBitrate, strComposer, strDuration)
                End If
            End If

        Catch exNull As NullReferenceException
        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "WMV Tag Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub 'GetWMVTagData

    ''' <summary>
    ''' Adds one row to g_dtMP3 and saves it at once through g_daMP3. The ID of -1 is a placeholder
    ''' until OnRowUpdated replaces it with the key the database generated. The import counter rises
    ''' only when Update returns without an exception; a failure is shown in a message box and not
    ''' counted.
    ''' </summary>
    Private Sub TagImportAudio_AddNew(ByVal strTrackName As String, _
                                   ByVal strTrackArtist As String, _
                                   ByVal strAlbumTitle As String, _
                                   ByVal strAlbumArtist As String, _
                                   ByVal strGenre As String, _
                                   ByVal strReleaseYear As String, _
                                   ByVal strFileType As String, _
                                   ByVal strBitRate As String, _
                                   ByVal strComposer As String, _
                                   ByVal strDuration As String)

        Try ' Update database with new audio record
            Dim drNewMP3 As DataRow = g_dtMP3.NewRow()
            drNewMP3("ID") = -1
            drNewMP3("TrackTitle") = strTrackName
            drNewMP3("TrackArtist") = strTrackArtist
            drNewMP3("AlbumTitle") = strAlbumTitle
            drNewMP3("AlbumArtist") = strAlbumArtist
            drNewMP3("Genre") = strGenre
            drNewMP3("ReleaseYear") = strReleaseYear
            drNewMP3("FileExtension") = strFileType
            drNewMP3("BitRate") = strBitRate
            drNewMP3("ImportFrom") = "TAG"
            If (_FileName.Length < 256) Then
                drNewMP3("FilePath") = _FileName
            Else
                drNewMP3("FilePath") = ""
            End If
            drNewMP3("Composer") = strComposer
            drNewMP3("Duration") = strDuration
            ' The row is added to the table before Update, so the adapter sends it as an insert,
            ' which is what makes OnRowUpdated fetch its new ID.
            g_dtMP3.Rows.Add(drNewMP3)
            ' Removing the handler before adding it keeps exactly one OnRowUpdated subscription
            ' however many rows are imported, because RemoveHandler with a new delegate for the
            ' same method removes the one added earlier. Without this, each call would add another
            ' handler and the ID query would run once more per insert.
            RemoveHandler g_daMP3.RowUpdated, New OleDb.OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)
            AddHandler g_daMP3.RowUpdated, New OleDb.OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)
            g_cbMP3.RefreshSchema()
            g_daMP3.Update(g_dtMP3)
            intRecImportCntr += 1

        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Audio Tag Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub ' TagImportAudio_AddNew

    ''' <summary>
    ''' Video counterpart of TagImportAudio_AddNew. It adds one row to g_dtVideoCol with a -1
    ''' placeholder ID and saves it at once through g_daVideoCol, keeping the same single
    ''' OnRowUpdated subscription, and counts it. Failures are shown in a message box and not
    ''' counted.
    ''' </summary>
    Private Sub TagImportVideo_AddNew(ByVal strVideoName As String, _
                                    ByVal strVideoArtist As String, _
                                    ByVal strGenre As String, _
                                    ByVal strYear As String, _
                                    ByVal strVideoCategory As String, _
                                    ByVal strFileType As String, _
                                    ByVal strBitRate As String, _
                                    ByVal strComposer As String, _
                                    ByVal strDuration As String)

        Try ' Update database with new WMV Video Record
            Dim drNewWMV As DataRow = g_dtVideoCol.NewRow()
            drNewWMV("ID") = -1
            drNewWMV("VideoTitle") = strVideoName
            drNewWMV("VideoArtist") = strVideoArtist
            drNewWMV("Genre") = strGenre
            drNewWMV("ReleaseYear") = strYear
            drNewWMV("VideoCategory") = strVideoCategory
            drNewWMV("FileExtension") = strFileType
            drNewWMV("BitRate") = strBitRate
            drNewWMV("ImportFrom") = "TAG"
            If (_FileName.Length < 256) Then
                drNewWMV("FilePath") = _FileName
            Else
                drNewWMV("FilePath") = ""
            End If
            drNewWMV("Composer") = strComposer
            drNewWMV("Duration") = strDuration
            g_dtVideoCol.Rows.Add(drNewWMV)
            RemoveHandler g_daVideoCol.RowUpdated, New OleDb.OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)
            AddHandler g_daVideoCol.RowUpdated, New OleDb.OleDbRowUpdatedEventHandler(AddressOf OnRowUpdated)
            g_cbVideoCol.RefreshSchema()
            g_daVideoCol.Update(g_dtVideoCol)
            intRecImportCntr += 1

        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Video Tag Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub ' TagImportVideo_AddNew

    Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDb.OleDbRowUpdatedEventArgs)
        ' Raised after OleDbDataAdapter.Update completes an insert.
        ' Set primary key value in the inserted DataRow.
        Dim newID As Integer = 0
        Dim selectCommand As New OleDb.OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        If args.StatementType = StatementType.Insert Then
            newID = CType(selectCommand.ExecuteScalar, Integer)
            args.Row("ID") = newID
        End If

    End Sub 'OnRowUpdated

    ''' <summary>
    ''' Keeps only the characters 0 to 9, in order, from the trimmed text. For example, " (17) "
    ''' gives "17", and "Rock" gives no characters. When no digit is found the result is Nothing,
    ''' which the callers' comparison with "" treats as empty.
    ''' </summary>
    Public Function OnlyAlphaNumericChars(ByVal tempGenre As String) As String

        tempGenre = Trim(tempGenre)
        Dim iStrLength As Long, iCount As Long, sChr As String, sTemp As String

        iStrLength = Len(tempGenre)
        For iCount = 1 To iStrLength
            ' Mid is 1-based, which is why iCount runs from 1 up to the length.
            sChr = Mid(tempGenre, CInt(iCount), 1)
            If IsOnlyNumeric(Mid(tempGenre, CInt(iCount), 1)) Then
                sTemp = sTemp + sChr
            End If
        Next iCount

        Return sTemp

    End Function


    ''' <summary>
    ''' Like "[0-9]" matches exactly one character in the range 0 to 9, so this is True only for a
    ''' single digit; an empty or longer string gives False.
    ''' </summary>
    Private Function IsOnlyNumeric(ByVal sChr As String) As Boolean
        Return sChr Like "[0-9]"
    End Function 'IsOnlyNumeric

#End Region

End Module
