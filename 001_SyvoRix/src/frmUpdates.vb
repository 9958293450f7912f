Imports System.Net
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Public Class frmUpdates
   Private Client As New WebClient

   Private Sub btnUpdateDownload_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles btnUpdateDownload.Click

      '***************************************************************
      ' Purpose: Downloads the update and help files from their servers
      ' Inputs:  sender, e
      ' Outputs: None
      '***************************************************************

      Try
         strApplicationPath = strAppData & strAppName

         Dim tDDL As DialogResult = FolderBrowserDialogUpdates.ShowDialog()
         If tDDL = DialogResult.OK Then
            Dim urlUpdateFile As String = "http://updates.example/downloads/amm_update.zip"
            Dim urlHelpFile As String = "http://updates.example/downloads/helpfiles.zip"
            Dim tprogress As ProgressBar = pbarUpdate

            Dim strLocalFileName As String = FolderBrowserDialogUpdates.SelectedPath.ToString() & "\amm_update.zip"
            Dim strTempFolder As String
            If Not System.IO.Directory.Exists(System.IO.Path.GetTempPath() & "ammhelpfiles") Then
               System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath() & "ammhelpfiles")
            End If
            strTempFolder = System.IO.Path.GetTempPath() & "ammhelpfiles"
            Dim strLocalHelpFileName As String = strTempFolder & "\helpfiles.zip"
            Dim strDirHelp As String = strTempFolder
            Dim strHelpFileName As String = strLocalHelpFileName


            If Update_Download(urlUpdateFile, tprogress, strLocalFileName, urlHelpFile, strLocalHelpFileName) Then
               'Download was completed without errors
               'Now unzip the help files into the install folder
               lblUpdateProgress.Text = "Extracting help files..."

               If frmHelp.Visible Then
                  frmHelp.Close()
               End If

               ExtractArchive(strHelpFileName, strDirHelp)

               'We only need to copy the original amm_help.htm file and not the other help pages
               'because these never change with new versions. The help_text.htm file changes with every update though
               'so need to copy it because it only contains images of the help pages.
               If System.IO.File.Exists(strDirHelp & "\amm_help.htm") Then System.IO.File.Copy(strDirHelp & "\amm_help.htm", strApplicationPath & "\amm_help.htm", True)
               'The amm_help_files folder contains the images used to build the help_text page
               If System.IO.Directory.Exists(strDirHelp & "\amm_help_files") Then
                  Dim strFiles As String() = System.IO.Directory.GetFiles(strDirHelp & "\amm_help_files")
                  For i As Integer = 0 To UBound(strFiles)
                     System.IO.File.Copy(strFiles(i), strApplicationPath & "\amm_help_files\" & IO.Path.GetFileName(strFiles(i)), True)
                  Next
               End If
               'Both help files extracted. We're done here.
               MessageBox.Show("The update files were saved as " & strLocalFileName & "." &
                                vbNewLine & vbNewLine & "You must uninstall the previous version using Programs and Features (Add or Remove Programs for Windows XP) in the Control Panel before installing the new version.", "Download Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
               MessageBox.Show("There was a problem downloading the update files.")
            End If

            Me.Close()
         End If
      Catch ex As Exception
         MessageBox.Show("Error: " & ex.Message, "File Download Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub


   Private Sub btnUpdateCancel_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btnUpdateCancel.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub


   Public Function Update_Download(ByVal strURL As String, _
                                   ByVal pProgress As ProgressBar, ByVal strFilename As String, _
                                   ByVal strURLHelpFile As String, ByVal strHelpFile As String) As Boolean

      '****************************************************************************
      ' Purpose: Downloads the latest versions of amm.exe and amm_help.htm
      ' Inputs:  URL and FileName are the source and destination paths, respectively
      ' Outputs: True or False, depending on whether the download was successful
      '****************************************************************************
      Dim response As HttpWebResponse = Nothing
      Dim reader As Stream = Nothing
      Dim writer As FileStream

      Dim helpWriter As FileStream
      Dim request As HttpWebRequest

      Dim bBuffer() As Byte
      Dim iBytesRead As Integer

      Dim bDownloadResult As Boolean = False


      writer = New FileStream(strFilename, FileMode.Create)
      helpWriter = New FileStream(strHelpFile, FileMode.Create)
      ReDim bBuffer(999)

      Try

         With Me
            .btnUpdateCancel.Enabled = False
            .btnUpdateDownload.Enabled = False
         End With

         pProgress.Visible = True
         pProgress.Style = ProgressBarStyle.Continuous
         lblUpdateProgress.Text = "Initiating download..."
         Me.Refresh()

         'Initialize a new WebRequest
         request = DirectCast(HttpWebRequest.Create(strURL), HttpWebRequest)

         'Initialize the response and receive the response from the server
         response = DirectCast(request.GetResponse(), HttpWebResponse)

         'Initialize the stream and set the value to the response stream initialized above
         reader = request.GetResponse.GetResponseStream

         'Specify the length of the response and transfer the response to the stream
         If response.ContentLength > 0 Then pProgress.Maximum = CInt(response.ContentLength)


         'Begin reading and writing the file to the filesystem
         lblUpdateProgress.Text = "Downloading file amm_update.zip..."
         Do
            iBytesRead = reader.Read(bBuffer, 0, 1000)
            writer.Write(bBuffer, 0, iBytesRead)

            If pProgress.Value + iBytesRead <= pProgress.Maximum Then
               pProgress.Value += iBytesRead
            Else
               pProgress.Value = pProgress.Maximum
            End If
            lblUpdateProgress.Text = "Downloading file amm_update.zip..." & "(" & ((pbarUpdate.Value * 100) \ pbarUpdate.Maximum).ToString & "% done)"
            Application.DoEvents()

         Loop While (iBytesRead) > 0
         pProgress.Value = pProgress.Maximum
         request = Nothing
         response = Nothing

         'Download help file
         reader.Close()

         'Initialize a new WebRequest
         request = DirectCast(HttpWebRequest.Create(strURLHelpFile), HttpWebRequest)

         'Initialize the response and receive the response from the server
         response = DirectCast(request.GetResponse(), HttpWebResponse)

         'Initialize the stream and set the value to the response stream initialized above
         reader = request.GetResponse.GetResponseStream

         'Specify the length of the response and transfer the response to the stream
         If response.ContentLength > 0 Then pProgress.Maximum = CInt(response.ContentLength)
         pProgress.Text = "Downloading help file..."
         pProgress.Value = pProgress.Minimum


         'Begin reading and writing the file to the filesystem
         Do
            iBytesRead = reader.Read(bBuffer, 0, 1000)
            helpWriter.Write(bBuffer, 0, iBytesRead)

            If pProgress.Value + iBytesRead <= pProgress.Maximum Then
               pProgress.Value += iBytesRead
            Else
               pProgress.Value = pProgress.Maximum
            End If
            lblUpdateProgress.Text = "Downloading help files..." & "(" & ((pbarUpdate.Value * 100) \ pbarUpdate.Maximum).ToString & "% done)"
            Application.DoEvents()

         Loop While (iBytesRead) > 0

         pProgress.Value = pProgress.Maximum

         'Download was successfully completed, so set the return value to True
         lblUpdateProgress.Text = "Download complete."
         Me.Refresh()

         bDownloadResult = True

      Catch e As Exception
         MessageBox.Show(e.Message, "Downloading Updates", MessageBoxButtons.OK, MessageBoxIcon.Warning)

      Finally
         'Close all channels and release file/network resources when completed
         If reader IsNot Nothing Then reader.Close()
         request = Nothing
         response = Nothing
         writer.Close()
         helpWriter.Close()
      End Try

      Return bDownloadResult

   End Function


   Private Sub frmUpdates_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

      '**************************************************************************************
      ' Purpose: Resets the form when closed
      '**************************************************************************************

      With Me
         .btnUpdateDownload.Enabled = True
         .btnUpdateCancel.Enabled = True
         .pbarUpdate.Value = 0
         .pbarUpdate.Visible = False
         .lblUpdateProgress.Text = ""
         .lblUpdatesData.Text = ""
      End With
   End Sub


   Public Sub ExtractArchive(ByVal strZipFileName As String, ByVal strExtractDir As String)

      '******************************************************************************************
      ' Purpose: Extracts the downloaded zip file files into the required directories
      ' Inputs:  strZipFileName: the name of the source zip file
      '          strExtractDir: the folder into which the files are extracted
      ' Outputs: None
      '******************************************************************************************

      Dim fs As IO.FileStream = Nothing
      Dim theEntry As ZipEntry
      Dim s As ZipInputStream
      Dim size As Integer

      Dim x As Integer = 1
      Dim buffer() As Byte

      s = New ZipInputStream(New IO.FileStream(strZipFileName, IO.FileMode.Open, IO.FileAccess.Read))
      Try
      theEntry = s.GetNextEntry()

      Do While theEntry IsNot Nothing

         If Not IsInsideFolder(strExtractDir, strExtractDir & "\" & theEntry.Name) Then
            'Entries that would land outside the extract folder are skipped
         ElseIf theEntry.IsDirectory = True Then
            System.IO.Directory.CreateDirectory(strExtractDir & "\" & theEntry.Name)
         Else
            'Does the directory for the file being extracted exist?
            'If not, make it
            If Not System.IO.Directory.Exists(strExtractDir & "\" & System.IO.Path.GetDirectoryName(theEntry.Name)) Then _
               System.IO.Directory.CreateDirectory(strExtractDir & "\" & System.IO.Path.GetDirectoryName(theEntry.Name))

            fs = New IO.FileStream(strExtractDir & "\" & theEntry.Name, IO.FileMode.Create, IO.FileAccess.Write)
            'This is a BIG buffer to read the files from the zip to the file
            ReDim buffer(4096)
            'Unzip in 4096 byte chunks
            size = s.Read(buffer, 0, 4096)
            Do While size > 0
               fs.Write(buffer, 0, size)
               size = s.Read(buffer, 0, 4096)
            Loop
            fs.Close()
         End If
         theEntry = s.GetNextEntry()
      Loop

      Finally
      'Close the zip stream
      If s IsNot Nothing Then s.Close()
      If fs IsNot Nothing Then fs.Close()
      End Try
   End Sub


   Private Function IsInsideFolder(ByVal strFolder As String, ByVal strPath As String) As Boolean
      Dim strBase As String = IO.Path.GetFullPath(strFolder & "\")
      Dim strFull As String = IO.Path.GetFullPath(strPath)
      Return strFull.StartsWith(strBase, StringComparison.OrdinalIgnoreCase)
   End Function


   Private Sub btnUpdateDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateDetails.Click

      '**************************************************************************************
      ' Purpose: Shows the details of the update.
      ' Inputs:  None
      ' Outputs: None
      '**************************************************************************************

      Dim strURL As String = "http://updates.example/downloads/versiondetails.htm"

      If btnUpdateDetails.Text = "Show details" Then
         WebBrowserUpdate.Navigate(strURL)
         btnUpdateDetails.Text = "Hide details"
         Me.Height = 390
         Me.Refresh()
      ElseIf btnUpdateDetails.Text = "Hide details" Then
         btnUpdateDetails.Text = "Show details"
         Me.Height = 205
         Me.Refresh()
      End If
   End Sub

   Private Sub frmUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

      '**************************************************************************************
      ' Purpose: Populates the form with defaults
      ' Inputs:  None
      ' Outputs: None
      '**************************************************************************************

      With Me
         .Height = 205
         .btnUpdateDetails.Text = "Show details"
      End With

   End Sub



End Class
