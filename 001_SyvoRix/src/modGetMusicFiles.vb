Imports System.IO

Module modGetMusicFiles

    Private Const lngOneKB As Long = 1024
    Private Const lngOneMB As Long = 1048576
    Private Const lngOneGB As Long = 1073741824

    ''' <summary>
    ''' Searches strPath for each extension pattern and returns the full paths found. Progress is
    ''' reported as 0 with the path, 1 with the count label, then 2. Returns Nothing when nothing
    ''' matches, when cancelled before starting, or when strPath itself denies access. A subfolder
    ''' that denies access is counted in intAccDeniedErr and skipped.
    ''' </summary>
    Function GetFilesByExtensions(ByVal strPath As String, ByVal searchType As Integer, ByVal colExtensions() As String, ByVal strFound As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As String()

        Dim diSource As New DirectoryInfo(strPath)
        Dim fiFiles() As FileInfo
        Dim fiSingleFile As FileInfo
        Dim fiFilesList As New Collection
        Dim i As Integer
        Dim j As Integer
        Dim k As Long
        Dim strCount As String
        Dim strSize As String
        Dim strSearch As SearchOption
        Dim strLabel As String

        Dim foundList() As String

        Try
            If worker.CancellationPending Then
                e.Cancel = True

            Else
                'set search option (top level folder or include child folders)
                If searchType = 2 Then
                    ' Any other searchType leaves strSearch at its default, TopDirectoryOnly.
                    strSearch = SearchOption.TopDirectoryOnly
                ElseIf searchType = 3 Then
                    strSearch = SearchOption.AllDirectories
                End If

                'report progress at the beginning of this directory to update statusbar text
                worker.ReportProgress(0, strPath)

                ' The folder's files are listed once, each subfolder that denies access skipped.
                Dim fiAllFiles() As FileInfo = FilesInFolder(diSource, strSearch)

                'loop through extensions and find files
                For Each extension As String In colExtensions
                    ' Empty slots in colExtensions are skipped rather than passed to GetFiles.
                    If extension IsNot Nothing Then
                        ' Windows matches the pattern without regard to case, the file systems here do
                        ' not: every file is listed and its name matched to the pattern in capitals.
                        fiFiles = Array.FindAll(fiAllFiles, Function(fi) UCase(fi.Name) Like UCase(extension))

                        For Each fiSingleFile In fiFiles
                            fiFilesList.Add(fiSingleFile)
                            ' Sizes are summed as Long so totals above 2 GB do not overflow.
                            k = k + fiSingleFile.Length
                            i = i + 1
                        Next
                    End If

                    'if search is cancelled, exit
                    If strProcCancel = "CANCEL" Then
                        e.Cancel = True
                        Exit For
                    End If
                Next

                'when folder contains media then report the totals
                If i > 0 And strProcCancel = "" Then

                    strCount = i.ToString
                    strSize = FormatBytes(k)

                    If i = 1 Then
                        strLabel = "Discovered " & strCount & " item"
                    Else
                        strLabel = "Discovered " & strCount & " items"
                    End If

                    'report progress total files and file size
                    worker.ReportProgress(1, strLabel)

                    ' i > 0 guarantees at least one element, so the upper bound is never negative.
                    ReDim fiFiles(fiFilesList.Count - 1)

                    For Each fiSingleFile In fiFilesList
                        fiFiles(j) = fiSingleFile
                        j = j + 1

                        If strProcCancel = "CANCEL" Then
                            e.Cancel = True
                            Exit For
                        End If
                    Next

                    'report progress as all files have been counted
                    worker.ReportProgress(2)

                    'return array of files instead of collection of files
                    ReDim foundList(fiFiles.Count - 1)

                    j = 0
                    For Each folder In fiFiles
                        foundList(j) = folder.FullName
                        strFound = foundList(j).ToString
                        j = j + 1

                        If strProcCancel = "CANCEL" Then
                            e.Cancel = True
                            Exit For
                        End If
                    Next
                End If

                GetFilesByExtensions = foundList
            End If

        Catch ex As Exception
            ' Access denied to strPath itself is recognised by message text and only counted in
            ' intAccDeniedErr. Any other error is passed on to the search worker.
            If Left(Err.Description, 18) = "Access to the path" And Right(Err.Description, 7) = "denied." Then
                intAccDeniedErr = intAccDeniedErr + 1
                Err.Clear()
            Else
                Throw
            End If
        End Try

    End Function

    ''' <summary>
    ''' The files of diFolder, and with AllDirectories those of its subfolders; a subfolder that
    ''' denies access is counted in intAccDeniedErr and left out.
    ''' </summary>
    Private Function FilesInFolder(ByVal diFolder As DirectoryInfo, ByVal strSearch As SearchOption) As FileInfo()
        Dim fiList As New List(Of FileInfo)(diFolder.GetFiles("*"))
        If strSearch = SearchOption.AllDirectories Then
            For Each diSubFolder As DirectoryInfo In diFolder.GetDirectories()
                Try
                    fiList.AddRange(FilesInFolder(diSubFolder, strSearch))
                Catch ex As UnauthorizedAccessException
                    intAccDeniedErr = intAccDeniedErr + 1
                End Try
            Next
        End If
        Return fiList.ToArray()
    End Function

    ''' <summary>
    ''' Uses 1024-based units with two decimals, e.g. 1536 gives "1.50 KB" and 500 gives "500
    ''' bytes". Negative values give "".
    ''' </summary>
    Function FormatBytes(ByVal bytes As Long) As String

        Dim dbArray As Double
        If bytes >= lngOneGB Then
            dbArray = bytes / lngOneGB
            Return String.Format("{0:N2}", dbArray) + " GB"
        ElseIf bytes >= lngOneMB And bytes <= lngOneGB - 1 Then
            dbArray = bytes / lngOneMB
            Return String.Format("{0:N2}", dbArray) + " MB"
        ElseIf bytes >= lngOneKB And bytes <= lngOneMB - 1 Then
            dbArray = bytes / lngOneKB
            Return String.Format("{0:N2}", dbArray) + " KB"
        ElseIf bytes >= 0 And bytes <= lngOneKB - 1 Then
            Return String.Format("{0:N0}", bytes) + " bytes"
        Else
            Return ""
        End If

    End Function

End Module
