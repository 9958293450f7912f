Imports System.IO

Module modDriveCheck

    ''' <summary>
    ''' Returns the root of the first ready drive that holds an "AMM Installation" folder, for
    ''' example "D:\", or an empty string when no drive root holds it.
    ''' </summary>
    Public Function FindInstallDrive() As String

        For Each drive As DriveInfo In DriveInfo.GetDrives()
            ' A drive that is not ready (an empty card reader or DVD drive) cannot be read.
            If drive.IsReady AndAlso Directory.Exists(Path.Combine(drive.RootDirectory.FullName, "AMM Installation")) Then
                Return drive.RootDirectory.FullName
            End If
        Next
        Return ""

    End Function

    ''' <summary>
    ''' Searches strDir and all its subfolders for a folder named "AMM Installation" and returns
    ''' its full path, or an empty string. Folders that cannot be read are skipped.
    ''' </summary>
    Public Function DirSearch(ByVal strDir As String) As String

        Dim strFound As String
        Try
            ' A folder right inside strDir wins over one deeper down.
            If Directory.Exists(Path.Combine(strDir, "AMM Installation")) Then Return Path.Combine(strDir, "AMM Installation")
            For Each strSubDir As String In Directory.GetDirectories(strDir)
                strFound = DirSearch(strSubDir)
                If strFound <> "" Then Return strFound
            Next
        Catch ex As UnauthorizedAccessException
        Catch ex As IOException
        End Try
        Return ""

    End Function

End Module
