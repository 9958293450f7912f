' Stand-in host program for what the program finds on a Windows machine and on the web.
' "register" records the Office and Windows Media Player stand-ins compiled into SyvoRix.exe
' the way their installers would; "serve" runs the stand-in web server and mail sink;
' "settings" points the program's mail settings at the sink.
Module Program

    Function Main(ByVal args As String()) As Integer
        Select Case If(args.Length > 0, args(0), "")
            Case "register"
                Register()
            Case "serve"
                Serve(CInt(args(1)), CInt(args(2)), args(3))
            Case "settings"
                PointSettings(args(1), CInt(args(2)))
            Case Else
                Console.Error.WriteLine("usage: StandIns.exe register" & vbLf _
                                        & "       StandIns.exe serve <web port> <mail port> <mail folder>" & vbLf _
                                        & "       StandIns.exe settings <path of SyvoRix.exe> <mail port>")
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

    ''' <summary>The web server (answering from www/ beside this program) and the mail sink, until stopped.</summary>
    Sub Serve(ByVal intWebPort As Integer, ByVal intMailPort As Integer, ByVal strMailFolder As String)
        Dim web As New WebServer(intWebPort, Path.Combine(Path.GetDirectoryName(GetType(Program).Assembly.Location), "www"))
        Dim mail As New MailSink(intMailPort, strMailFolder)
        Console.WriteLine("web server on 127.0.0.1:" & web.Port & ", mail sink on 127.0.0.1:" & mail.Port & " writing to " & strMailFolder)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Writes SmtpServer, SmtpPort and SmtpSsl, the program's application settings for its mail
    ''' server, into its configuration file (SyvoRix.exe.config beside it), as 127.0.0.1, the port
    ''' given and no SSL: the mail sink.
    ''' </summary>
    Sub PointSettings(ByVal strExe As String, ByVal intMailPort As Integer)
        Dim strFile As String = strExe & ".config"
        Dim doc As XDocument = XDocument.Load(strFile)
        If doc.Root.Element("applicationSettings") Is Nothing Then
            If doc.Root.Element("configSections") Is Nothing Then doc.Root.AddFirst(<configSections/>)
            doc.Root.Element("configSections").Add(
                <sectionGroup name="applicationSettings" type="System.Configuration.ApplicationSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089">
                    <section name="SyvoRix.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false"/>
                </sectionGroup>)
            doc.Root.Add(<applicationSettings><SyvoRix.My.MySettings/></applicationSettings>)
        End If
        Dim section As XElement = doc.Root.Element("applicationSettings").Element("SyvoRix.My.MySettings")
        For Each setting As String() In {({"SmtpServer", "127.0.0.1"}), ({"SmtpPort", CStr(intMailPort)}), ({"SmtpSsl", "False"})}
            section.Elements("setting").Where(Function(x) x.@name = setting(0)).Remove()
            section.Add(<setting name=<%= setting(0) %> serializeAs="String"><value><%= setting(1) %></value></setting>)
        Next
        doc.Save(strFile)
        Console.WriteLine("mail settings: 127.0.0.1:" & intMailPort & " without SSL, in " & strFile)
    End Sub

End Module
