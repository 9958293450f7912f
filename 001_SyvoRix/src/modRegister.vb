Imports System.Security.Cryptography

Module modRegister
    ''' <summary>
    ''' Shared buffer for text passed to Main_Lic_Enc_Dec: the activation key with its dashes
    ''' removed when activating, or the stored encrypted licence key when checking at startup.
    ''' </summary>
    Dim strActivateData As String = ""
    ''' <summary>
    ''' Registry path under the current user that holds all licence values. Its UTF-8 bytes also
    ''' form the cipher key in Main_Lic_Enc_Dec, so changing this string makes stored LicenseKey
    ''' values decrypt to "ERROR" or to different text.
    ''' </summary>
    Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    ''' <summary>
    ''' Runs only when no LicenseKey is stored yet. It upper-cases the typed key and checks it
    ''' online. A valid key is encrypted and written to the registry and My.Settings. An invalid key
    ''' increments a failure counter, and every third failure triggers an automatic mail.
    ''' </summary>
    Public Sub MediaManager_Activation()
        Dim strLicKey As String = ""
        Dim strActivateKey As String
        Dim blnValidKey As Boolean = False
        Try
            With frmActivation
                .tsslStatusActivate.Text = "Activating..."
                .Refresh()
            End With

            ' GetValue answers the default "" when the value is absent. When a licence is already
            ' stored, the sub leaves at the Else branch without any message.
            If My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", "") = "" Then
                strActivateKey = UCase(frmActivation.txtActivateKey.Text)

                If String.IsNullOrEmpty(strActivateKey) = True Then
                    MessageBox.Show("No activation key was entered.", "Rendaro MediaManager Activation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    With frmActivation
                        .tsslStatusActivate.Text = ""
                        .Refresh()
                    End With
                    Exit Sub
                End If

                ' Check_Key_Online gives True only when the server answers exactly "OK".
                blnValidKey = Check_Key_Online(strActivateKey)

                If blnValidKey = True Then

                    ' The flag must be set before the call, because Main_Lic_Enc_Dec picks
                    ' encryption or decryption from it. Example: "ABCD-EFGH" becomes "ABCDEFGH",
                    ' which is then encrypted and Base64-encoded.
                    strActivateData = strActivateKey.Replace("-", "")
                    blnEncryptKey = True
                    strLicKey = Main_Lic_Enc_Dec(strActivateData)

                    If String.IsNullOrEmpty(strLicKey) = False Then
                        ' No errors during license encryption
                        With My.Computer.Registry
                            ' The registry and My.Settings are written together because
                            ' User_Legal_Status later compares the decrypted registry LicenseKey
                            ' with My.Settings.ActivateKey. Updating only one of them produces a
                            ' mismatch on the next start.
                            .SetValue(c_strKeyName, "LicenseKey", strLicKey)
                            .SetValue(c_strKeyName, "ActivationKey", strActivateKey)
                            .SetValue(c_strKeyName, "ActivationStatus", "Activated")
                            .SetValue(c_strKeyName, "LicMismatch", False)
                        End With

                        With My.Settings
                            .ActivateKey = strActivateKey
                            .LicenseKey = strLicKey
                            .LicMismatch = False
                            .Save()
                        End With

                        'Re-enable menu items when License key successfull
                        modMiscellaneous.Enable_MedMan()

                        ' Removes "(Trial)" from Form Name else it keeps reapperaing 
                        MainForm.Text = Left(MainForm.Text, (MainForm.Text.Length) - 8)
                        ' The title has just been cut by 8 characters, which is the length of the
                        ' " (Trial)" suffix that User_Legal_Status appends on a mismatch.
                        MainForm.Refresh()

                        With frmActivation
                            .tsslStatusActivate.Text = ""
                        End With

                        frmActivation.Close()

                        ' If Activation Key is entered and the About form is open then it updates it with the new key
                        If frmAbout.Visible = True Then
                            ' My.Settings.LicenseKey was set above to the encrypted Base64 text,
                            ' so that is what the About form shows.
                            frmAbout.lblAboutActiveKey.Text = My.Settings.LicenseKey
                        End If

                        'Show message to user after complete successful activation
                        MessageBox.Show("Your copy of Rendaro MediaManager is now activated. Future updates will be uploaded to the website www.vendor.example." & vbNewLine & vbNewLine & "Thank you for your support. Please report any bugs or errors by using the Feedback function on the main help menu.", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        'License encrypttion failed
                        With frmActivation
                            .tsslStatusActivate.Text = ""
                            .Refresh()
                        End With

                        ' Nothing has been written to the registry or settings on this path, so
                        ' the user can simply retry.
                        MessageBox.Show("An error occurred during the activation process. Please try again.", "License Encryption Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                ElseIf blnValidKey = False Then
                    ' Erase the Activation key from the Textbox
                    frmActivation.txtActivateKey.Clear()

                    With frmActivation
                        .btnActivateObtain.Enabled = True
                        .btnActivateEnterKey.Enabled = True
                        .ActiveControl = .btnActivateEnterKey
                        .btnActivateEnterKey.Focus()
                    End With

                    ' The counter lives outside this sub, so it accumulates across separate
                    ' activation attempts.
                    intActivAttempt = intActivAttempt + 1

                    ' Each rejected key is appended between pipes. Two failures with K1 and K2
                    ' give "|K1||K2|".
                    strKeysUsed += "|" + strActivateKey + "|"

                    With frmActivation
                        .tsslStatusActivate.Text = ""
                        .Refresh()
                    End With

                    ' The first and second failures show a retry hint. The third shows the
                    ' apology, resets the counter to 0 so the cycle starts again, and calls
                    ' SendMail.
                    If intActivAttempt < 3 Then
                        MessageBox.Show("The activation attempt failed." & vbNewLine & vbNewLine & "Please ensure that you type the provided activation key exactly as in the email. Also ensure that your current default email address is the same that was used during purchasing.", "Activation Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ElseIf intActivAttempt = 3 Then
                        MessageBox.Show("We are sorry for any inconvenience and will try to solve the matter promptly." & vbNewLine & vbNewLine & "An email will automatically be send to us in order to save you the hassle of contacting us; please allow this mail to be sent if it is stopped by your system.", "Failed Activation", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        intActivAttempt = 0

                        ' Autosend email to notify of Activation key not valild and email details
                        strValidationErrorKey = strActivateKey
                        ' strValidationErrorKey is set immediately before SendMail and cleared
                        ' again in the Catch block.
                        SendMail()

                    End If
                End If
            Else
                Exit Sub
            End If


        Catch ex As Exception
            ' Any exception, including one from the registry or the form, resets the status bar
            ' and strValidationErrorKey before it is reported.
            With frmActivation
                .tsslStatusActivate.Text = ""
                .Refresh()
            End With
            strValidationErrorKey = ""
            MessageBox.Show("Error: " + ex.Message, "Product Activate Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Decides the licence state and configures frmActivation to match it. While the main form is
    ''' loading, it first decrypts the stored licence and compares it with the saved activation key,
    ''' downgrading to Trial on a mismatch. It then sizes the dialog for expired trial, running
    ''' trial or activated. Finally it shows the dialog, except during load when the state is a
    ''' valid activation.
    ''' </summary>
    Public Sub User_Legal_Status()
        Dim blnActivationDisplayed As Boolean = False
        Dim blnLicKeyValid As Boolean = False
        ' The code below checks the activation status to determine and calculate whether the trial or purchased code is still valid
        Try

            ' The app-data path built here is used below to locate the second trial-date file.
            strApplicationPath = strAppData & strAppName

            If CStr(My.Computer.Registry.GetValue(c_strKeyName, "ActivationStatus", "")) = "Activated" Then
                ' The decryption check runs only during main-form load and only until a mismatch
                ' has been found. On later calls the Else branch accepts the Activated status as
                ' valid.
                If blnMainform_Loading = True And blnLicMismatchDetected = False Then

                    Dim strLicKey As String
                    strLicKey = CStr(My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", ""))
                    If String.IsNullOrEmpty(strLicKey) = False Then
                        'License Key is not empty, decrypt it

                        'Being Decrypted
                        blnDecryptLic = True

                        Dim strTempMainLic As String = ""
                        ' blnDecryptLic selects the decryption branch of Main_Lic_Enc_Dec for the
                        ' Base64 value read from the registry.
                        strActivateData = strLicKey

                        'Decrypt the main license
                        strTempMainLic = Main_Lic_Enc_Dec(strActivateData)
                        ' On a decryption failure, the plain ActivationKey from the registry is
                        ' used instead, with its dashes stripped. A failed decrypt alone therefore
                        ' does not count as a mismatch.
                        If strTempMainLic = "ERROR" Then
                            strTempMainLic = CStr(My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", "")).Replace("-", "")
                        End If
                        If String.IsNullOrEmpty(strTempMainLic) = False Then


                            ' Both sides are compared without dashes. A settings key "ABCD-EFGH"
                            ' matches decrypted text "ABCDEFGH".
                            If strTempMainLic = My.Settings.ActivateKey.Replace("-", "") Then
                                blnLicKeyValid = True
                            Else
                                'Mismatch found
                                With My.Computer.Registry
                                    ' A mismatch wipes both keys and sets the status to Trial, so
                                    ' the trial branch below handles this same call.
                                    .SetValue(c_strKeyName, "LicenseKey", "")
                                    .SetValue(c_strKeyName, "ActivationKey", "")
                                    .SetValue(c_strKeyName, "ActivationStatus", "Trial")
                                    .SetValue(c_strKeyName, "LicMismatch", True)
                                End With

                                ' Appends the 8-character suffix that a later successful
                                ' activation trims off again.
                                MainForm.Text = MainForm.Text + " (Trial)" ' Enables the (Trial) to show when mismatch found

                                blnLicMismatchDetected = True

                                ' Besides the registry flag, the flag in My.Settings and
                                ' blnLicMismatchDetected stop the check from repeating within this
                                ' session.
                                My.Settings.LicMismatch = True
                                My.Settings.Save()

                                ' Show mimatch detected message after splash screen
                                blnShowLicMismatchMess = True
                            End If
                        End If
                    End If
                Else
                    blnLicKeyValid = True
                End If
            End If
        Catch ex As Exception
        End Try


        ' The status is re-read here, so a downgrade made just above is seen.
        If CStr(My.Computer.Registry.GetValue(c_strKeyName, "ActivationStatus", "")) = "Trial" Then
            ' Days elapsed since the date stored in the registry value TrialPeriod. Both sides are
            ' whole dates, so TotalDays is a whole number.
            Dim trialPer As System.TimeSpan = Today - CDate(My.Computer.Registry.GetValue(c_strKeyName, "TrialPeriod", ""))
            Dim secPer As TimeSpan

            ' A second start date kept in a text file. The trial expires when either of the two
            ' dates is 15 or more days old.
            Dim strModPath As String = strApplicationPath & "\ammtsdb.txt"

            If My.Computer.FileSystem.FileExists(strModPath) = True Then
                Dim objReader As New System.IO.StreamReader(strModPath)

                Dim strGetSecPer As String = objReader.ReadToEnd.ToString
                secPer = Today - CDate(strGetSecPer)
            Else
                ' A zero span, so that without the file only the registry date counts.
                secPer = Today - Today
            End If


            ' Example: a registry date 3 days old but a file date 16 days old still expires the
            ' trial, because the spans are joined with Or.
            If trialPer.TotalDays >= 15 Or secPer.TotalDays >= 15 Then ' If currentdate is >= 15 days
                modMiscellaneous.Disable_MedMan()
                With frmActivation
                    .pbActivateIcon.BackgroundImage = My.Resources.activated_no_48
                    .lblActivateStatus.Text = "Your Rendaro MediaManager evaluation period has expired."
                    .lblActivateInfo.Text = "You may purchase an activation key online to activate the product."
                    .txtActivateKey.Text = ""
                    .btnActivateObtain.Enabled = True
                    .btnActivateEnterKey.Enabled = True
                    .progbarActivate.Visible = False
                    .txtActivateKey.Enabled = False
                    ' The expired layout hides the progress bar, moves controls 20 pixels higher
                    ' than the running-trial layout, and makes the form 20 pixels shorter.
                    .lblActivateInfo.Location = New Point(15, 100)
                    .lblActivateLicKey.Location = New Point(15, 175)
                    .txtActivateKey.Location = New Point(15, 195)
                    .btnActivateObtain.Location = New Point(30, 130)
                    .btnActivateEnterKey.Location = New Point(226, 130)
                    .btnActivateClose.Location = New Point(357, 227)
                    .btnActivate.Location = New Point(276, 227)
                    .Height = 310
                End With

            ElseIf trialPer.TotalDays < 15 Then
                ' Reached only when both spans are under 15 days. Example: 4 elapsed days gives 11
                ' days left, which is also set as the progress bar value.
                Dim dayCount As Integer = 15 - trialPer.TotalDays ' if currentdate is < 15
                With frmActivation
                    .pbActivateIcon.BackgroundImage = My.Resources.activated_no_48
                    .lblActivateStatus.Text = "You have " & dayCount & " days left before the 15 day trial expires."
                    .lblActivateInfo.Text = "You may purchase an activation key online to activate the product."
                    .txtActivateKey.Text = ""
                    .progbarActivate.Value = dayCount
                    .btnActivateObtain.Enabled = True
                    .btnActivateEnterKey.Enabled = True
                    .progbarActivate.Visible = True
                    .txtActivateKey.Enabled = False
                    .lblActivateInfo.Location = New Point(15, 120)
                    .lblActivateLicKey.Location = New Point(15, 195)
                    .txtActivateKey.Location = New Point(15, 215)
                    .btnActivateObtain.Location = New Point(30, 150)
                    .btnActivateEnterKey.Location = New Point(226, 150)
                    .btnActivateClose.Location = New Point(357, 247)
                    .btnActivate.Location = New Point(276, 247)
                    .Height = 330
                End With

            End If
        ElseIf CStr(My.Computer.Registry.GetValue(c_strKeyName, "ActivationStatus", "")) = "Activated" And blnLicKeyValid = True Then
            ' This is the only place the flag is set. An activated, valid licence during load
            ' therefore skips showing the dialog.
            blnActivationDisplayed = True ' Don't reshow
            With frmActivation
                .pbActivateIcon.BackgroundImage = My.Resources.activated_yes_48
                .lblActivateStatus.Text = "This version of Rendaro MediaManager is activated."
                .lblActivateInfo.Text = "The activation key is valid for all future upgrades."
                .txtActivateKey.Text = CStr(My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", ""))
                .btnActivate.Enabled = False
                .btnActivateObtain.Enabled = False
                .btnActivateEnterKey.Enabled = False
                .progbarActivate.Visible = False
                .txtActivateKey.Enabled = False
                .lblActivateInfo.Location = New Point(15, 100)
                .lblActivateLicKey.Location = New Point(15, 175)
                .txtActivateKey.Location = New Point(15, 195)
                .btnActivateObtain.Location = New Point(30, 130)
                .btnActivateEnterKey.Location = New Point(226, 130)
                .btnActivateClose.Location = New Point(357, 227)
                .btnActivate.Location = New Point(276, 227)
                .Height = 310
            End With
        End If


        ' The loading flag is cleared on both paths, so later calls skip the decryption check.
        ' Every other case, including a trial during load, opens the dialog modally.
        If blnMainform_Loading = True And blnActivationDisplayed = True Then
            blnMainform_Loading = False
            Exit Sub
        Else
            blnMainform_Loading = False
            frmActivation.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Probes connectivity, then sends a GET carrying the key and the Outlook user address to the
    ''' registration script. A body of exactly "OK" gives True, and any other body gives False. The
    ''' address is saved only after a response is read. Without a connection, or after an exception,
    ''' the function shows a message and ends without Return, so it gives the default False.
    ''' </summary>
    Private Function Check_Key_Online(ByVal strActivateKey As String) As Boolean
        Try
            Dim blnHasKey As Boolean = False
            ' Holds the response text, despite the Boolean-style name.
            Dim blnValidKey As String = ""
            Dim strUserEmailAd As String = GetCurrentUserAsSMTP()

            Dim blnConnected As Boolean = False
            Dim strConnectURI As String
            strConnectURI = "http://www.microsoft.com/"
            blnConnected = HasInternetConnection(strConnectURI)

            Dim strURI As String
            If blnConnected = True Then
                ' The key and email address are joined into the query string as they are.
                strURI = "http://www.vendor.example/cgi-bin/register.cgi?key=" & strActivateKey & "&email=" & strUserEmailAd

                Dim myHttpWebRequest As System.Net.HttpWebRequest = System.Net.WebRequest.Create(strURI.ToString())
                Dim myHttpWebResponse As System.Net.HttpWebResponse = myHttpWebRequest.GetResponse()
                Dim receiveStream As System.IO.Stream = myHttpWebResponse.GetResponseStream()
                Dim readStream As New System.IO.StreamReader(receiveStream)

                blnValidKey = readStream.ReadToEnd.ToString

                If blnValidKey = "OK" Then
                    blnHasKey = True
                ElseIf blnValidKey = "NOTOK" Then
                    blnHasKey = False
                End If
                'Clear the Request
                myHttpWebRequest = Nothing
                'Clear the Response
                myHttpWebResponse = Nothing
                ' Closes the response stream and its reader once the body has been read in full.
                receiveStream.Close()
                readStream.Close()

                ' The address is stored in settings and the registry whatever the server answered.
                My.Settings.UserEmailAd = strUserEmailAd
                My.Settings.Save()
                My.Computer.Registry.SetValue(c_strKeyName, "UserEmailAd", strUserEmailAd)

                Return blnHasKey
            Else
                MessageBox.Show("You don't have an internet connection.", "Activation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            MessageBox.Show("Error: " + ex.Message, "Activation", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Starts Outlook through late binding and logs on to MAPI, which may show a profile dialog. It
    ''' creates a mail item only to reach Session.CurrentUser.Address. Any failure, such as Outlook
    ''' being unavailable, leaves through Exit Function and gives Nothing.
    ''' </summary>
    Public Function GetCurrentUserAsSMTP() As String
        Try
            ' Create an Outlook application.
            Dim oApp As Microsoft.Office.Interop.Outlook.Application
            oApp = CreateObject("Outlook.Application")

            Dim myMail As Microsoft.Office.Interop.Outlook.MailItem

            ' Get the MAPI namespace.
            Dim oNS As Microsoft.Office.Interop.Outlook.NameSpace
            oNS = oApp.GetNamespace("MAPI")

            'Log on by using a dialog box to choose the profile.
            oNS.Logon()

            ' The mail item is never sent. It exists only to reach the session's current user.
            myMail = oApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

            Dim myString As String = myMail.UserProperties.Session.CurrentUser.Address

            ' Dropping the references and forcing a collection lets the COM objects be released
            ' before returning.
            oNS = Nothing
            myMail = Nothing
            oApp = Nothing
            GC.Collect()

            Return myString

        Catch ex As Exception
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Encrypts the activation key for the registry when blnEncryptKey is set, or decrypts the
    ''' stored licence key when blnDecryptLic is set. Answers "ERROR" when either fails.
    ''' </summary>
    Public Function Main_Lic_Enc_Dec(ByVal strData As String) As String
        Dim bytData() As Byte
        Try
            ' Triple DES, its key made from the MD5 hash of the registry key name
            Dim tdes As New TripleDESCryptoServiceProvider()
            ' MD5 yields 16 bytes, which Triple DES takes as a two-part key. ECB mode uses no IV,
            ' so the same key text always encrypts to the same output.
            tdes.Key = New MD5CryptoServiceProvider().ComputeHash(System.Text.Encoding.UTF8.GetBytes(c_strKeyName))
            tdes.Mode = CipherMode.ECB

            If blnEncryptKey = True Then
                bytData = System.Text.Encoding.UTF8.GetBytes(strData)
                ' Base64 turns the cipher bytes into text that can be stored as a registry string.
                Return Convert.ToBase64String(tdes.CreateEncryptor().TransformFinalBlock(bytData, 0, bytData.Length))
            ElseIf blnDecryptLic = True Then
                ' Input that is not valid Base64, or bytes produced under a different key, usually
                ' throws here or in the padding check. Both cases fall to the Catch block.
                bytData = Convert.FromBase64String(strData)
                Return System.Text.Encoding.UTF8.GetString(tdes.CreateDecryptor().TransformFinalBlock(bytData, 0, bytData.Length))
            End If
        Catch ex As Exception
            ' Callers test for this exact text. User_Legal_Status falls back to the plain
            ' ActivationKey when it sees it.
            Return "ERROR"
        End Try
    End Function
End Module
