''' <summary>
''' Identifies the running Windows generation in two independent ways. WinFamily asks WMI for the
''' Win32_OperatingSystem caption and maps it to a short generation name by text search. WinVersion
''' instead reads Environment.OSVersion, turns the platform and version numbers into a name, and
''' uses that name to set the shared strAppData folder path. Neither routine calls the other, and
''' only WinVersion changes shared state.
''' </summary>
Module modWinVersion
    Public Function WinFamily() As String
        Dim strComputer As String = "."
        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object
        Dim sAccum As String
        Dim strWinGeneration As String
        ' "." names the local machine in the WMI moniker, so the query runs against this
        ' computer's root\cimv2 namespace.
        objWMIService = GetObject("winmgmts:\\" & strComputer & "\root\cimv2")
        objItems = objWMIService.ExecQuery("Select * from Win32_OperatingSystem")
        sAccum = ""
        strWinGeneration = ""
        For Each objItem In objItems
            ' If the query returns more than one operating system entry, only the last caption is
            ' kept.
            sAccum = Convert.ToString(objItem.Caption)
        Next
        ' Tests run in order, so any caption containing the character 7 is reported as Windows 7
        ' before Vista or XP are checked; a caption matching none of them returns an empty string.
        If InStr(1, sAccum, "7", CompareMethod.Text) Then
            strWinGeneration = "Windows 7"
        ElseIf InStr(1, sAccum, "Vista", CompareMethod.Text) Then
            strWinGeneration = "Vista"
        ElseIf InStr(1, sAccum, "XP", CompareMethod.Text) Then
            strWinGeneration = "XP"
        End If
        objWMIService = Nothing
        objItems = Nothing

        Return strWinGeneration

    End Function

    ''' <summary>
    ''' Sets strAppData from Environment.OSVersion. XP builds the Documents and Settings path, Vista,
    ''' 7, later NT 6 versions (8, and 10 as an unmanifested program sees it) and Unix (Mono) use
    ''' the ApplicationData special folder, and any other "Unknown" clears it. Any other detected
    ''' name leaves strAppData unchanged.
    ''' </summary>
    Public Sub WinVersion()

        Dim ws As OperatingSystem = Environment.OSVersion

        Dim strWinName As String = ""
        Select Case ws.Platform
            Case PlatformID.Win32Windows
                Select Case ws.Version.Minor
                    Case 0
                        strWinName = "Windows 95"
                    Case 10
                        ' Minor version 10 on the 9x platform yields the revision number as text
                        ' rather than a name.
                        strWinName = ws.Version.Revision.ToString
                    Case 90
                        strWinName = "Windows Me"
                End Select
            Case PlatformID.Win32NT
                ' Major versions above 6 fall through to Unknown.
                Select Case ws.Version.Major
                    Case 3
                        strWinName = "Windows NT 3.51"
                    Case 4
                        strWinName = "Windows NT 4.0"
                    Case 5
                        Select Case ws.Version.Minor
                            Case 0
                                strWinName = "Windows 2000"
                            Case 1
                                strWinName = "Windows XP"
                            Case 2
                                strWinName = "Windows Server 2003"
                        End Select
                    Case 6
                        Select Case ws.Version.Minor

                            Case 0
                                strWinName = "Windows Vista"

                            Case 1
                                strWinName = "Windows 7"

                            Case Else
                                strWinName = "Windows 8"
                        End Select

                    Case Else
                        strWinName = "Unknown"
                End Select
            Case Else
                strWinName = "Unknown"
        End Select

        If strWinName = "Windows XP" Then
            ' The XP path is built literally on drive C from the user name rather than taken from
            ' the special folder.
            strAppData = "C:\Documents and Settings\" & Environment.UserName & "\Application Data"

        ElseIf strWinName = "Windows Vista" Or strWinName = "Windows 7" Or strWinName = "Windows 8" Or ws.Platform = PlatformID.Unix Then
            strAppData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        ElseIf strWinName = "Unknown" Then
            strAppData = ""

        End If

    End Sub
End Module
