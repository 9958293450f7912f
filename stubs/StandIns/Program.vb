' Stand-in host program for what the program finds on a Windows machine and on the web.
' "register" records the Office and Windows Media Player stand-ins compiled into SyvoRix.exe
' the way their installers would; the other verbs run the stand-in servers.
Module Program

    Function Main(ByVal args As String()) As Integer
        Select Case If(args.Length > 0, args(0), "")
            Case "register"
                Register()
            Case Else
                Console.Error.WriteLine("usage: StandIns.exe register")
                Return 1
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' HKCR holds each Office ProgId that modInstallCheck.isInstalled looks for, and the file
    ''' frmPlayer checks for stands where Mono's empty ProgramFiles folder puts it.
    ''' </summary>
    Sub Register()
        For Each strProgId As String In {"Access.Application", "Word.Application", "Excel.Application", "Outlook.Application", "WMPlayer.OCX"}
            Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(strProgId).SetValue("", strProgId & " (SyvoRix stand-in)")
        Next
        Directory.CreateDirectory("/Windows Media Player")
        File.WriteAllText("/Windows Media Player/wmplayer.exe", "Windows Media Player stand-in: SyvoRix.exe holds it (stubs/MediaPlayer.vb)." & vbLf)
        Console.WriteLine("registered: Access, Word, Excel, Outlook, WMPlayer.OCX")
    End Sub

End Module
