Imports System.IO
Imports Microsoft.Win32

Namespace My
Partial Class MyApplication


    ''' <summary>
    ''' Logs each uncaught exception with its date and counts it in the user's registry.
    ''' </summary>
    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Dim objStreamWriter As StreamWriter = Nothing
        Try
            strApplicationPath = strAppData & strAppName
            'Only create the file if there isn't already one there
            If Not (My.Computer.FileSystem.FileExists(strApplicationPath & "\AMM_ERROR_LOG.txt")) Then
                objStreamWriter = New StreamWriter(strApplicationPath & "\AMM_ERROR_LOG.txt", False)
                objStreamWriter.WriteLine(Date.Today.ToLongDateString)
                objStreamWriter.WriteLine("UNHANDLED EXCEPTION: " & e.Exception.ToString)
                ' A new log file starts the count at 0, so this crash is stored as 1.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Rendaro\MediaManager\", "ErrorLogCount", 0)
            Else
                'If the file has already been created, then append the error to it
                objStreamWriter = New StreamWriter(strApplicationPath & "\AMM_ERROR_LOG.txt", True)
                objStreamWriter.WriteLine(Date.Today.ToLongDateString)
                objStreamWriter.WriteLine("UNHANDLED EXCEPTION: " & e.Exception.ToString)
            End If
            'Insert a line between each error so that it is easier to read, and once every 5 entries, send the log via email
            objStreamWriter.WriteLine()
            intErrLogEventCntr = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Rendaro\MediaManager\", "ErrorLogCount", 0))
            intErrLogEventCntr += 1
            ' Stored counts run 0 to 4; on the fifth crash the read gives 5, so the log is mailed
            ' and the count is reset.
            If intErrLogEventCntr = 5 Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Rendaro\MediaManager\", "ErrorLogCount", 0)
                ' Closing first flushes the buffered entry to the file before the log is sent.
                objStreamWriter.Close()
                objStreamWriter.Dispose()
                modSendMail.Error_Log_Send()
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Rendaro\MediaManager\", "ErrorLogCount", intErrLogEventCntr)
                objStreamWriter.Close()
                objStreamWriter.Dispose()
            End If
            MessageBox.Show("A required file was not found on your machine." & vbCrLf & vbCrLf & _
                            "Make sure that the function you want to use is available, " & _
                            "for example if you are trying to use the media player, check " & _
                            "that Windows Media Player is installed and working on your machine." & _
                            vbCrLf & vbCrLf & "The application will now close.", "Rendaro MediaManager Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ' A failure anywhere in logging or mailing skips the message box; the writer is closed
            ' so the log file is released.
            If objStreamWriter IsNot Nothing Then
                objStreamWriter.Close()
                objStreamWriter.Dispose()
            End If
        End Try
        ' The framework ends the program after this handler on Windows; under Mono it does not when
        ' the error came from a modal window's loop, so the program ends here.
        If e.ExitApplication Then End

    End Sub

End Class
End Namespace
