' Builds and sends a support e-mail over SMTP in one of three forms, chosen by two shared flags.
' When strValidationErrorKey is set, it silently reports a failed license validation. When
' blnErrorLogEmail is set, it sends an error log, and when both are clear it sends a user contact
' message read from frmContact. Every form carries the license and activation keys from both the
' registry and the settings, plus the user name and first host address. Error_Log_Send loads the
' log into strErrorLogContents, raises the flag and asks the user before calling SendMail, then
' lowers the flag.
Imports System.Net.Mail
Imports Microsoft.Win32

Module modSendMail
    ''' <summary>
    ''' The leading hive name lets My.Computer.Registry.GetValue resolve the path without opening a
    ''' key first.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    Public Sub SendMail()
        Dim objEmailMsg As String
        Dim strLicenseKey, strActivationKey, strEmail, strPass, strFileAddr, Subject As String
        Dim strMailAddr, strMessageFrom As String
        Dim strSetActivationKey, strSetLicenseKey, strUsername, strIPAddr As String
        Dim myHost As System.Net.IPHostEntry
        Try
            strMailAddr = "support@mailhost.example"
            ' The mail account's login comes from the settings, not from the program.
            strEmail = My.Settings.SmtpUser
            strPass = My.Settings.SmtpPassword
            ' A missing value yields the empty-string default, while a missing key yields Nothing;
            ' both concatenate as empty text in the body below.
            strLicenseKey = My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", "")
            strActivationKey = My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", "")
            strSetLicenseKey = My.Settings.LicenseKey
            strSetActivationKey = My.Settings.ActivateKey
            strUsername = Environment.UserName
            ' Resolves this machine's own name; an empty address list makes GetValue(0) throw,
            ' which lands in the Catch and aborts the send.
            myHost = System.Net.Dns.GetHostByName(System.Net.Dns.GetHostName())
            strIPAddr = myHost.AddressList.GetValue(0).ToString()

            Dim Mail As New MailMessage()
            ' Reset on every call so a rejected address from an earlier attempt cannot block this
            ' one; only the contact branch sets it.
            blnInvalid = False

            ' Validation mail needs the key set and the log flag off, log mail needs the key empty
            ' and the flag on, and contact mail needs both clear.
            If strValidationErrorKey <> "" And blnErrorLogEmail = False Then
                If My.Settings.UserEmailAd <> "" Then
                    strMessageFrom = My.Settings.UserEmailAd
                Else
                    ' Fallback sender for when the user stored no address, so the MailAddress
                    ' built below still gets a parseable value.
                    strMessageFrom = "not_supplied@gmail.com"
                End If
                Subject = "License Key Validation Error Auto-Mail"
                ' strKeysUsed lists the keys of the failed attempts and is cleared only after this
                ' mail is sent.
                objEmailMsg = "Customer username: " & strUsername & vbCrLf & vbCrLf _
                            & "IP address: " & strIPAddr & vbCrLf & vbCrLf _
                            & "Message send by: " & LCase(strMessageFrom) & vbCrLf & vbCrLf _
                            & "Registry Activation Key: " & strActivationKey & vbCrLf & vbCrLf _
                            & "Registry License Key: " & strLicenseKey & vbCrLf & vbCrLf _
                            & "Settings Activation Key: " & strSetActivationKey & vbCrLf & vbCrLf _
                            & "Settings License Key: " & strSetLicenseKey & vbCrLf & vbCrLf _
                            & "Activation key used during 3 failed activation attempts: " _
                            & "< " & strKeysUsed & " >"
            ElseIf strValidationErrorKey = "" And blnErrorLogEmail = True Then
                If My.Settings.UserEmailAd <> "" Then
                    strMessageFrom = My.Settings.UserEmailAd
                Else
                    strMessageFrom = "not_supplied@gmail.com"
                End If
                Subject = "Error Log Auto-Mail"
                ' The whole log text goes between markers so the receiver can see where it starts
                ' and ends.
                objEmailMsg = "Customer username: " & strUsername & vbCrLf & vbCrLf _
                            & "IP address: " & strIPAddr & vbCrLf & vbCrLf _
                            & "Message send by: " & LCase(strMessageFrom) & vbCrLf & vbCrLf _
                            & "Registry Activation Key: " & strActivationKey & vbCrLf & vbCrLf _
                            & "Registry License Key: " & strLicenseKey & vbCrLf & vbCrLf _
                            & "Settings Activation Key: " & strSetActivationKey & vbCrLf & vbCrLf _
                            & "Settings License Key: " & strSetLicenseKey & vbCrLf & vbCrLf _
                            & "Error log: <log start> " & strErrorLogContents & " <log end>"
            ElseIf strValidationErrorKey = "" And blnErrorLogEmail = False Then
                strMessageFrom = frmContact.txtContactEmailAdr.Text
                Subject = frmContact.cbContactSubject.Text
                ' The user's text is read first, and the next assignment then wraps it, using
                ' objEmailMsg as its own input.
                objEmailMsg = frmContact.txtContactMessage.Text
                strFileAddr = frmContact.txtContactSendName.Text
                objEmailMsg = "Product registered to: " & Environment.UserName & vbCrLf & vbCrLf _
                            & "Registry Activation Key: " & strActivationKey & vbCrLf & vbCrLf _
                            & "Registry License Key: " & strLicenseKey & vbCrLf & vbCrLf _
                            & "Settings Activation Key: " & strSetActivationKey & vbCrLf & vbCrLf _
                            & "Settings License Key: " & strSetLicenseKey & vbCrLf & vbCrLf _
                            & "Customer user name: " & strUsername & vbCrLf & vbCrLf _
                            & "IP address: " & strIPAddr & vbCrLf & vbCrLf _
                            & "Message send by: " & strFileAddr & " (" & LCase(strMessageFrom) & ")" & vbCrLf & vbCrLf _
                            & "<message body start> " & objEmailMsg & " <message body end>"

                If (InStr(strMessageFrom, "@") = 0) Or _
                        (InStr(strMessageFrom, ".") = 0) Then
                    blnInvalid = True
                End If
                If strMessageFrom.Length < 5 Then
                    blnInvalid = True
                End If
                If blnInvalid Then
                    MessageBox.Show("The specified email address is invalid. Please supply a valid email address.", "Invalid Email Address", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Focus returns to the address box, and the method leaves before any mail is
                    ' built, with strValidationErrorKey untouched.
                    frmContact.ActiveControl = frmContact.txtContactEmailAdr
                    Exit Sub
                End If
            End If

            With Mail
                .Subject = Subject
                .To.Add(strMailAddr)
                ' A malformed address that slipped past the loose check makes MailAddress throw,
                ' and the Catch reports it.
                .From = New MailAddress(strMessageFrom)
                .Body = objEmailMsg
            End With

            ' Server, SSL, port and credentials all come from settings; Send blocks until the SMTP
            ' exchange finishes or throws.
            Dim smtp As New SmtpClient(My.Settings.SmtpServer)

            smtp.EnableSsl = My.Settings.SmtpSsl
            smtp.Credentials = New System.Net.NetworkCredential(strEmail, strPass)
            smtp.Port = My.Settings.SmtpPort
            smtp.Send(Mail)

            ' Only contact and error-log sends get a confirmation; validation-failure mails go out
            ' silently, and only they clear the keys of the failed attempts they list.
            If strValidationErrorKey = "" Then
                MessageBox.Show("Message sending is complete.", "Contact", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                strKeysUsed = ""
            End If

            ' Clearing this after a successful send makes the next call take the contact branch
            ' again.
            strValidationErrorKey = ""
        Catch ex As Exception
            ' Both flags are cleared on failure so the next call falls back to the contact form;
            ' strKeysUsed is kept.
            strValidationErrorKey = ""
            blnErrorLogEmail = False
            MessageBox.Show("Error: " & ex.Message, "Send Mail Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub Error_Log_Send()
        ' Folder that holds the error log file.
        strApplicationPath = strAppData & strAppName
        Try
            ' Create a reader object to locate the file to read.
            Dim reader As New System.IO.StreamReader(strApplicationPath & "\AMM_ERROR_LOG.txt")
            ' A missing file throws FileNotFoundException, an IOException, so no prompt appears
            ' and nothing is sent.
            strErrorLogContents = reader.ReadToEnd
            reader.Close()
            ' Must be raised before SendMail so it chooses the error-log branch.
            blnErrorLogEmail = True
            If MessageBox.Show("Rendaro MediaManager needs to send an error log to Zalrorel in order to update the software for better performance." & vbCrLf & vbCrLf _
                   & "Do you allow the sending of this error log?", "Error Log", _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                SendMail()
                ' SendMail catches its own failures and returns normally, so the file is deleted
                ' even when sending failed; answering No keeps it for a later run.
                My.Computer.FileSystem.DeleteFile(strApplicationPath & "\AMM_ERROR_LOG.txt")
            End If
        Catch ex As System.IO.IOException
        Catch ex As System.Exception
        End Try
        ' Runs whether the user agreed or reading failed, so later SendMail calls use the contact
        ' form.
        blnErrorLogEmail = False
    End Sub
End Module
