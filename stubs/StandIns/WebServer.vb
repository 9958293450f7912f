' Stands in for the web servers the program reaches: the connection test (www.microsoft.com),
' the update server (version.txt, amm_update.zip, helpfiles.zip, versiondetails.htm), the
' product website and the licence server's register.cgi, which refuses every key ("NOTOK").
' It listens on 127.0.0.1; start.sh makes it the http_proxy, so the program's requests arrive
' with their own addresses, whatever their host. The last part of the path names a file in the
' folder given (www/ beside the program); a .zip is made, when it is asked for, from the folder
' of the same name; "/" gives index.htm.
Imports System.IO.Compression
Imports System.Net.Sockets

Public Class WebServer
    Inherits LoopbackServer
    Private ReadOnly strFolder As String

    ''' <summary>Listens on 127.0.0.1 at the port given (0: a free one) and answers from the folder.</summary>
    Public Sub New(ByVal intPort As Integer, ByVal strFolder As String)
        MyBase.New(intPort)
        Me.strFolder = strFolder
    End Sub

    ''' <summary>One request ("GET http://host/path?query HTTP/1.1" and its headers), one answer.</summary>
    Protected Overrides Sub Answer(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Text.Encoding.ASCII)
            Dim strRequest As String = reader.ReadLine()
            Do While reader.ReadLine() <> ""
            Loop
            If strRequest Is Nothing Then Exit Sub

            Dim strName As String = Path.GetFileName(Uri.UnescapeDataString(New Uri(New Uri("http://localhost/"), strRequest.Split(" "c)(1)).AbsolutePath))
            Dim strFile As String = Path.Combine(strFolder, If(strName = "", "index.htm", strName))
            Dim strZipFolder As String = Path.Combine(strFolder, Path.GetFileNameWithoutExtension(strName))
            Dim body As Byte() = Nothing
            If strName = "register.cgi" Then
                ' The licence server knows no key
                body = Text.Encoding.ASCII.GetBytes("NOTOK")
            ElseIf strName.EndsWith(".zip") AndAlso Directory.Exists(strZipFolder) Then
                body = Zip(strZipFolder)
            ElseIf File.Exists(strFile) Then
                body = File.ReadAllBytes(strFile)
            End If

            Dim strHead As String
            If body Is Nothing Then
                body = Text.Encoding.ASCII.GetBytes("Not found")
                strHead = "HTTP/1.1 404 Not Found"
            Else
                strHead = "HTTP/1.1 200 OK"
            End If
            Dim strType As String = If(strFile.EndsWith(".htm"), "text/html", If(strName.EndsWith(".zip"), "application/zip", "text/plain"))
            Dim head As Byte() = Text.Encoding.ASCII.GetBytes(strHead & vbCrLf & "Content-Type: " & strType & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
    End Sub

    ''' <summary>The files of a folder (and its subfolders) as a zip archive.</summary>
    Private Function Zip(ByVal strZipFolder As String) As Byte()
        Using memory As New MemoryStream()
            Using archive As New ZipArchive(memory, ZipArchiveMode.Create, True)
                For Each strFile As String In Directory.GetFiles(strZipFolder, "*", SearchOption.AllDirectories)
                    archive.CreateEntryFromFile(strFile, strFile.Substring(strZipFolder.Length + 1).Replace("\", "/"))
                Next
            End Using
            Return memory.ToArray()
        End Using
    End Function

End Class
