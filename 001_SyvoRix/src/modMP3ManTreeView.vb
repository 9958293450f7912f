' Fetches the Windows shell's small icon for a file or folder path and returns it as a bitmap for
' display. Both functions fill a SHFILEINFO structure through the shell32 SHGetFileInfo call, wrap
' the returned icon handle in a System.Drawing.Icon and convert it to an Image. The second
' function asks for the open-state variant of the icon. If the call or the conversion throws,
' either function returns an empty 16 by 16 bitmap instead.
Imports System.Runtime.InteropServices

Friend Module modMP3ManTreeView

    '******Required Declarations to Return small File Icon*****
    <StructLayout(LayoutKind.Sequential)>
    Public Structure SHFILEINFO
        Public hIcon As IntPtr ' : icon
        Public iIcon As Integer ' : icoIndex
        Public dwAttributes As Integer ' : SFGAO_ flags
        ''' <summary>
        ''' The two strings are marshalled as fixed inline buffers of 260 and 80 characters, so the
        ''' managed layout and Marshal.SizeOf match the native structure.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    ''' <summary>
    ''' Auto lets the runtime choose the ANSI or Unicode entry point and string marshalling for the
    ''' platform.
    ''' </summary>
    Public Declare Auto Function SHGetFileInfo Lib "shell32.dll" (
    ByVal pszPath As String,
    ByVal dwFileAttributes As Integer,
    ByRef psfi As SHFILEINFO,
    ByVal cbFileInfo As Integer,
    ByVal uFlags As Integer) _
    As IntPtr

    Public Const SHGFI_ICON As Integer = &H100
    Public Const SHGFI_SMALLICON As Integer = &H1
    Public Const SHGFI_LARGEICON As Integer = &H0
    Public Const SHGFI_OPENICON As Integer = &H2

    Public Function GetShellIconAsImage(ByVal argPath As String) As Image
        Dim myIcon As System.Drawing.Icon
        Dim bmp As Image
        Dim GetIconInfo As SHFILEINFO
        Dim Flags As Integer

        GetIconInfo = New SHFILEINFO
        'SHGetFileInfo requires that these two stringfields be non-null
        'even if you don't want to use them.

        GetIconInfo.szDisplayName = New String(ControlChars.NullChar, 260)
        GetIconInfo.szTypeName = New String(ControlChars.NullChar, 80)

        ' The combined flags give &H101, which asks for an icon handle at the small size.
        Flags = SHGFI_ICON Or SHGFI_SMALLICON

        Try
            SHGetFileInfo(argPath, 0, GetIconInfo, Marshal.SizeOf(GetIconInfo), Flags)
            myIcon = System.Drawing.Icon.FromHandle(GetIconInfo.hIcon)
            bmp = myIcon.ToBitmap()
        Catch ex As Exception
            ' A blank 16 by 16 bitmap means callers never receive Nothing when the lookup or
            ' conversion throws.
            bmp = New System.Drawing.Bitmap(16, 16)
        End Try
        Return bmp
    End Function

    Public Function GetShellOpenIconAsImage(ByVal argPath As String) As Image
        Dim myIcon As System.Drawing.Icon
        Dim bmp As Image
        Dim GetIconInfo As SHFILEINFO
        Dim Flags As Integer

        GetIconInfo = New SHFILEINFO
        'SHGetFileInfo requires that these two stringfields be non-null
        'even if you don't want to use them.

        GetIconInfo.szDisplayName = New String(ControlChars.NullChar, 260)
        GetIconInfo.szTypeName = New String(ControlChars.NullChar, 80)

        ' The combined flags give &H103, which asks for an icon handle in the open state at the
        ' small size.
        Flags = SHGFI_ICON Or SHGFI_OPENICON Or SHGFI_SMALLICON

        Try
            SHGetFileInfo(argPath, 0, GetIconInfo, Marshal.SizeOf(GetIconInfo), Flags)
            myIcon = System.Drawing.Icon.FromHandle(GetIconInfo.hIcon)
            bmp = myIcon.ToBitmap()
        Catch ex As Exception
            bmp = New System.Drawing.Bitmap(16, 16)
        End Try
        Return bmp
    End Function

End Module
