' Stands in for the mail server the program sends through (smtp.gmail.com): it takes SMTP on
' 127.0.0.1 and writes each message it is given, as it arrived, to a file (.eml) in its folder.
' No TLS and no login: the program's SmtpSsl setting is off when it sends here.
Imports System.Net.Sockets
Imports System.Threading

Public Class MailSink
    Inherits LoopbackServer
    Private ReadOnly strFolder As String
    Private intCount As Integer

    ''' <summary>Listens on 127.0.0.1 at the port given (0: a free one) and writes to the folder.</summary>
    Public Sub New(ByVal intPort As Integer, ByVal strFolder As String)
        MyBase.New(intPort)
        Me.strFolder = strFolder
        Directory.CreateDirectory(strFolder)
    End Sub

    ''' <summary>One SMTP session: every command is taken; DATA runs to the line holding only ".".</summary>
    Protected Overrides Sub Answer(ByVal client As TcpClient)
        Using client
            Dim reader As New StreamReader(client.GetStream(), Text.Encoding.UTF8)
            Dim writer As New StreamWriter(client.GetStream(), New Text.UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
            writer.WriteLine("220 localhost SMTP stand-in")
            Dim strLine As String = reader.ReadLine()
            Do While strLine IsNot Nothing
                Select Case UCase(Left(strLine, 4))
                    Case "QUIT"
                        writer.WriteLine("221 Bye")
                        Exit Do
                    Case "DATA"
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim message As New Text.StringBuilder()
                        strLine = reader.ReadLine()
                        Do While strLine IsNot Nothing AndAlso strLine <> "."
                            ' The sender doubles a line's leading dot
                            If strLine.StartsWith(".") Then strLine = strLine.Substring(1)
                            message.Append(strLine).Append(vbCrLf)
                            strLine = reader.ReadLine()
                        Loop
                        File.WriteAllText(Path.Combine(strFolder, Date.Now.ToString("yyyyMMdd-HHmmss") & "-" & Interlocked.Increment(intCount) & ".eml"), message.ToString())
                        writer.WriteLine("250 OK: message written")
                    Case Else
                        ' EHLO, HELO, MAIL FROM, RCPT TO, RSET, NOOP
                        writer.WriteLine("250 OK")
                End Select
                strLine = reader.ReadLine()
            Loop
        End Using
    End Sub

End Class
