Imports System.Net.WebClient
Imports System.Net.WebRequest
Imports System.Net
Imports System.Net.WebHeaderCollection
Imports System.Net.WebResponse
Imports System.IO
Public Class CheckForUpdates
    'Updates
    Public Shared Downuri As String
    Public Shared Sub AMM_Update()

        'VARIABLES
        Dim result As Integer
        Dim update_web_vers As String
        Dim upuri As String
        Dim blnUpdateAvailable As Boolean
        'Code
        Try

            'Store the current version in a variable
            Dim ver_Current = Application.ProductVersion
            'Combine the ver to check into one variable
            upuri = "http://www.downloads.example/medman/version.txt"

            'MAIN SECTION
            Dim fileReader As String

            Downuri = "http://www.downloads.example/medman/amm_update.zip"

            'Get HTTP response with version number from the web link
            Dim requestWeb As HttpWebRequest = WebRequest.Create(upuri.ToString())
            Dim responseWeb As HttpWebResponse = requestWeb.GetResponse()

            Dim resFileReader As Stream = responseWeb.GetResponseStream()

            Dim data = New [Byte](100000) {}
            Dim len As Integer
            Dim offset As Integer
            Dim leng As Long
            Dim fs As FileStream

            len = data.Length
            offset = 0

            Using responseWeb
                Using resFileReader
                    Do While len > 0
                        result = resFileReader.Read(data, offset, len)
                        If result = 0 Then
                            Exit Do
                        End If

                        offset = offset + result
                        len = len - result
                    Loop
                End Using
            End Using

            fs = New FileStream(Path.Combine(Path.GetTempPath(), "version.txt"), FileMode.Create, FileAccess.Write)
            Using fs
                fs.Write(data, 0, offset)
            End Using

            resFileReader.Close()
            fs.Close()

            'use first line to compare
            'read in values from file
            Using objReader As New StreamReader(Path.Combine(Path.GetTempPath(), "version.txt"))

                fileReader = objReader.ReadLine()

                objReader.Close()
            End Using

            'Code to read and write file size of download

            Dim wc As New WebClient()
            Dim res As WebHeaderCollection = New WebHeaderCollection()
            Dim st As Stream = wc.OpenRead(Downuri)

            Using st
                res = wc.ResponseHeaders()
                leng = res.Get("Content-Length")
            End Using

            Dim update_size As Double = Math.Round(leng / 1048576, 2)

            requestWeb = Nothing
            responseWeb = Nothing
            wc = Nothing
            res = Nothing
            st.Close()

            update_web_vers = fileReader

            'Check if we require an update
            blnUpdateAvailable = Version_Check(ver_Current, update_web_vers)

            If blnUpdateAvailable = True Then
                'Check if auto check if Mainform is loading
                If blnMainform_Loading = True Then
                    blnUpdateAutoCheck = True
                    Exit Sub
                Else : MainForm.lblStatusCheckUpdate.Text = ""
                    MainForm.Refresh()
                End If
                'Show info on frmUpdates
                frmUpdates.lblUpdatesHeading.Text = "An update is available."
                frmUpdates.lblUpdatesData.Text = "Version " & fileReader & " (File size " & update_size & "MB)"
                'Show download button as update is available
                frmUpdates.btnUpdateDownload.Enabled = True
                If frmUpdates.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            ElseIf blnUpdateAvailable = False Then
                'Check if auto check if Mainform is loading
                If blnMainform_Loading = True Then
                    blnUpdateAutoCheck = True
                    Exit Sub
                Else
                    'Display results and update from website.
                    MessageBox.Show("You have the latest version of Rendaro MediaManager." & vbNewLine & vbNewLine & "Version: " & update_web_vers, "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class

Public Class FindFiles
    Public Path As String
    Public Type As String
    Public FoundFile As String
    Public Format() As String
End Class
