Imports System.Net
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Help, About, feedback mail, updates and activation, with the stand-in web server and
''' mail sink of stubs/StandIns run in this process on free loopback ports.
''' </summary>
Public Class HelpTests

    ' Passes the format check (digit sum 28); the licence stand-in knows no key.
    Private Const WellFormedKey As String = "A1B2C-3DEFG-HIJ4K-56L78-6MNOP"

    Private MailFolder As String

    ''' <summary>
    ''' Runs the body in the program with the stand-in web server as its proxy and the mail sink as
    ''' its mail server; without stand-ins, both ports are closed again first (no connection).
    ''' </summary>
    Private Sub RunWithStandIns(ByVal blnStandIns As Boolean, ByVal body As Action)
        ' Each run gets a new random folder under the temp path, so mail sent in earlier tests
        ' never shows up in Mails() for this one.
        MailFolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' Port 0 is passed, and the port actually used is read back through Port. The served
        ' folder is "www" beside the StandIns assembly, and the download test reads its expected
        ' help page from the same folder.
        Dim web As New StandIns.WebServer(0, Path.Combine(Path.GetDirectoryName(GetType(StandIns.WebServer).Assembly.Location), "www"))
        Dim mail As New StandIns.MailSink(0, MailFolder)
        ' Stopping the servers after creating them, rather than skipping them, still leaves a Port
        ' to point the proxy and SMTP settings at. Every online call in the body then meets a
        ' loopback port where nothing answers, which is what
        ' WithoutConnectionEachOnlineActionSaysSo depends on.
        If Not blnStandIns Then
            web.Stop()
            mail.Stop()
        End If
        ' The process-wide default proxy is saved here so the Finally can put it back. Without
        ' that, later tests in the same process would still send their web requests to a stopped
        ' server.
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        Dim settings As SyvoRix.My.MySettings = SyvoRix.My.MySettings.Default
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & web.Port & "/")
        ' The program's mail settings are changed in place on the shared default settings object,
        ' so its SMTP client talks plain, non-SSL SMTP to the mail sink on loopback.
        settings("SmtpServer") = "127.0.0.1"
        settings("SmtpPort") = mail.Port
        settings("SmtpSsl") = False
        ' The activation attempt counter is global, so it is reset for every run.
        ' LicenceServerRefusesTheKeyAndTheThirdFailureIsMailed counts on its three clicks being
        ' attempts one to three.
        intActivAttempt = 0
        Try
            ' The Finally runs even when an assertion inside the body throws, so the servers are
            ' stopped and the proxy restored before the next test.
            RunProgram(body)
        Finally
            web.Stop()
            mail.Stop()
            WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full text of each .eml file the sink wrote. The order follows
    ''' Directory.GetFiles, so callers use Assert.Single or Assert.Empty rather than positions.
    ''' </summary>
    Private Function Mails() As String()
        Return Directory.GetFiles(MailFolder, "*.eml").Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub ViewHelpOpensTheHelpPageOrSaysItIsMissing()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  ' The toolbar button and the menu item are each used once, so
                                  ' both routes into Help are covered: one with the help page
                                  ' present and one with it gone.
                                  Forms.MainForm.tsbHelp.PerformClick()
                                  Assert.True(Forms.frmHelp.Visible)
                                  Assert.Equal("Media Manager Help", Forms.frmHelp.Text)
                                  Forms.frmHelp.Close()

                                  ' Deleting the installed help page makes the menu item take the
                                  ' missing-file path, which reports a "Help File Not Found:"
                                  ' dialog instead of opening frmHelp.
                                  File.Delete(strApplicationPath & "\amm_help.htm")
                                  Forms.MainForm.HelpTSMI.PerformClick()
                                  Assert.Contains(Dialogs, Function(d) d.StartsWith("Help File Not Found:"))
                              End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheTrialState()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  Forms.MainForm.AboutTSMI.PerformClick()
                                  ' A freshly started program has no activation, so the About text
                                  ' carries "Not activated" in two adjacent table cells.
                                  Assert.Contains(Dialogs, Function(d) d.StartsWith("About ") AndAlso d.Contains("| Not activated | Not activated |"))
                              End Sub)
    End Sub

    <Fact>
    Public Sub ResourceListsAboutShowsItsOwnAboutBox()
        RunWithStandIns(True, Sub()
                                  ' This test does not start the program; the list manager form is
                                  ' used on its own and its About item shows a separate text.
                                  Forms.frmListManager.ListAboutTSMI.PerformClick()
                                  Assert.Contains(Dialogs, Function(d) d.Contains("Resource List Manager allows you to edit your resource lists"))
                              End Sub)
    End Sub

    <Fact>
    Public Sub FeedbackRefusesAnInvalidAddressAndMailsAValidOne()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  ' The menu item produces a "Send Feedback" dialog. The contact
                                  ' form is then shown and filled directly, so the check does not
                                  ' depend on how that dialog was answered.
                                  Forms.MainForm.FeedbackTSMI.PerformClick()
                                  Assert.Contains(Dialogs, Function(d) d.Contains("Send Feedback"))

                                  With Forms.frmContact
                                      .Show()
                                      .cbContactSubject.Text = "Bug report"
                                      .txtContactMessage.Text = "The grid stays empty."
                                      .txtContactSendName.Text = "Jan Tester"
                                      .txtContactEmailAdr.Text = "jan@localhost"
                                      .btnContactSend.PerformClick()
                                      Assert.Contains(Dialogs, Function(d) d.StartsWith("Invalid Email Address:"))
                                      Assert.Empty(Mails())
                                      .txtContactEmailAdr.Text = "jan@example.org"
                                      .btnContactSend.PerformClick()
                                  End With

                                  Assert.Contains("Contact: Message sending is complete.", Dialogs)
                                  ' Assert.Single also proves the refused first attempt sent
                                  ' nothing. The checks cover the header fields and the body,
                                  ' where the sender's name and address are repeated and the
                                  ' message sits between fixed start and end markers.
                                  Dim strMail As String = Assert.Single(Mails())
                                  Assert.Contains("Subject: Bug report", strMail)
                                  Assert.Contains("From: jan@example.org", strMail)
                                  Assert.Contains("Message send by: Jan Tester (jan@example.org)", strMail)
                                  Assert.Contains("<message body start> The grid stays empty. <message body end>", strMail)
                              End Sub)
    End Sub

    ''' <summary>The test host's own version is not one that Version_Check reads, so only the web version shows.</summary>
    <Fact>
    Public Sub CheckForUpdatesReadsTheWebVersion()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  ' Dialogs is cleared after start-up so only messages from the
                                  ' update check can match.
                                  Dialogs.Clear()
                                  ' version.txt in the temp folder is deleted first, so the last
                                  ' assertion proves the check wrote it anew, with the web version
                                  ' on its first line.
                                  File.Delete(Path.Combine(Path.GetTempPath(), "version.txt"))
                                  Forms.MainForm.UpdateTSMI.PerformClick()
                                  Assert.Contains(Dialogs, Function(d) d.Contains("2.0.0.0"))
                                  Assert.Equal("2.0.0.0", File.ReadAllLines(Path.Combine(Path.GetTempPath(), "version.txt"))(0))
                              End Sub)
    End Sub

    ''' <summary>The first part that differs decides; the lower parts do not count then.</summary>
    <Fact>
    Public Sub VersionCheckIsDecidedByTheFirstDifferingPart()
        ' Version_Check returns True when the second version is higher at the first part that
        ' differs. Here 1 < 2 in the first part.
        Assert.True(Version_Check("1.2.0.0", "2.0.0.0"))
        ' The third parts, 0 and 5, would say newer, but the second parts (2 > 0) already differ,
        ' so the result is False.
        Assert.False(Version_Check("1.2.0.0", "1.0.5.0"))
    End Sub

    <Fact>
    Public Sub StartupCheckReadsTheWebVersionByItself()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  ' The first start's main form is closed so that a second
                                  ' StartProgram runs the start-up path again, now with the check
                                  ' flag set in both the registry and the settings.
                                  Forms.MainForm.Close()
                                  Registry.SetValue(KeyName, "StartupCheckUpdate", True)
                                  SyvoRix.My.MySettings.Default.StartupCheckUpdate = True
                                  Dialogs.Clear()
                                  Try
                                      StartProgram()
                                  Finally
                                      ' The settings flag is reset even if the start throws;
                                      ' otherwise later tests would check for updates at every
                                      ' start.
                                      SyvoRix.My.MySettings.Default.StartupCheckUpdate = False
                                  End Try
                                  Assert.Contains(Dialogs, Function(d) d.Contains("2.0.0.0"))
                              End Sub)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheUpdateAndInstallsTheNewHelpFiles()
        ' The download target folder is created first so the folder dialog's selected path exists.
        ' The 100000-character page written next is longer than the served one, so an install that
        ' kept the old temp copy would fail the equality check.
        Dim strFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' A longer help page left in the temporary folder by an earlier update
        File.WriteAllText(Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ammhelpfiles")).FullName, "amm_help.htm"), New String("x"c, 100000))
        RunWithStandIns(True, Sub()
                                  With Forms.frmUpdates
                                      .Show()
                                      ' The download target is set through the form's folder
                                      ' dialog component, not by typing a path.
                                      .FolderBrowserDialogUpdates.SelectedPath = strFolder
                                      .btnUpdateDownload.PerformClick()
                                  End With

                                  Assert.Contains(Dialogs, Function(d) d.StartsWith("Download Complete:"))
                                  Assert.True(File.Exists(Path.Combine(strFolder, "amm_update.zip")))
                                  Dim strNewHelp As String = Path.Combine(Path.GetDirectoryName(GetType(StandIns.WebServer).Assembly.Location), "www", "helpfiles", "amm_help.htm")
                                  ' The installed help page must match the served page byte for
                                  ' byte, so the leftover 100000-character page in the temp help
                                  ' folder did not win. The stylesheet check shows the help_files
                                  ' folder was installed as well.
                                  Assert.Equal(File.ReadAllText(strNewHelp), File.ReadAllText(strApplicationPath & "\amm_help.htm"))
                                  Assert.True(File.Exists(strApplicationPath & "\amm_help_files\help.css"))
                              End Sub)
    End Sub

    <Fact>
    Public Sub KeyFormRefusesAMalformedKeyAndPassesAWellFormedOne()
        RunWithStandIns(True, Sub()
                                  Dim keyForm As frmActiveKey = Forms.frmActiveKey
                                  keyForm.Show()
                                  ' Changing one digit of the last group (6 to 9) gives a key that
                                  ' fails the format check while keeping all five groups at their
                                  ' lengths.
                                  Dim parts As String() = WellFormedKey.Replace("6MNOP", "9MNOP").Split("-"c)
                                  Dim boxes As TextBox() = {keyForm.txtActiveKey1, keyForm.txtActiveKey2, keyForm.txtActiveKey3, keyForm.txtActiveKey4, keyForm.txtActiveKey5}
                                  ' No button is pressed before the assertions: setting the five
                                  ' box texts alone brings the "Faulty Key:" dialog and leaves OK
                                  ' disabled.
                                  For i As Integer = 0 To 4
                                      boxes(i).Text = parts(i)
                                  Next
                                  Assert.Contains(Dialogs, Function(d) d.StartsWith("Faulty Key:"))
                                  Assert.False(keyForm.btnActiveKeyOK.Enabled)

                                  ' Restoring the last group must enable OK again. PerformClick on
                                  ' a disabled button raises no Click, so the final assertion also
                                  ' proves the button was re-enabled.
                                  keyForm.txtActiveKey5.Text = "6MNOP"
                                  keyForm.btnActiveKeyOK.PerformClick()
                                  ' OK joins the five groups with dashes and hands the full key to
                                  ' the activation form's key box.
                                  Assert.Equal(WellFormedKey, Forms.frmActivation.txtActivateKey.Text)
                              End Sub)
    End Sub

    <Fact>
    Public Sub LicenceServerRefusesTheKeyAndTheThirdFailureIsMailed()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  Forms.MainForm.ActivateTSMI.PerformClick()
                                  ' A freshly started program reports 15 days left in its trial.
                                  Assert.Contains(Dialogs, Function(d) d.Contains("You have 15 days left"))

                                  With Forms.frmActivation
                                      .Show()
                                      ' The licence server knows no key, so each of the three
                                      ' clicks is refused. Because the counter was reset to 0, the
                                      ' first two give "Activation Error" dialogs and the third
                                      ' gives "Failed Activation" plus one auto-mail.
                                      For i As Integer = 1 To 3
                                          .txtActivateKey.Text = WellFormedKey
                                          .btnActivate.PerformClick()
                                      Next
                                  End With

                                  Assert.Equal(2, Dialogs.Where(Function(d) d.StartsWith("Activation Error: The activation attempt failed.")).Count())
                                  Assert.Contains(Dialogs, Function(d) d.StartsWith("Failed Activation:"))
                                  Dim strMail As String = Assert.Single(Mails())
                                  Assert.Contains("Subject: License Key Validation Error Auto-Mail", strMail)
                                  ' The refused key appears in the auto-mail between bar
                                  ' characters.
                                  Assert.Contains("|" & WellFormedKey & "|", strMail)
                                  ' After three refusals nothing is stored: the status stays
                                  ' Trial, LicenseKey stays empty, and the title keeps its "
                                  ' (Trial)" suffix.
                                  Assert.Equal("Trial", Registry.GetValue(KeyName, "ActivationStatus", ""))
                                  Assert.Equal("", Registry.GetValue(KeyName, "LicenseKey", ""))
                                  Assert.EndsWith(" (Trial)", Forms.MainForm.Text)
                              End Sub)
    End Sub

    <Fact>
    Public Sub FeedbackAfterARefusedActivationSendsTheUsersMessage()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  Forms.frmActivation.Show()
                                  Forms.frmActivation.txtActivateKey.Text = WellFormedKey
                                  ' One refused activation comes before the feedback.
                                  ' Assert.Single below then shows that a single refusal sends no
                                  ' auto-mail, and that the one mail sent carries the user's
                                  ' subject and message.
                                  Forms.frmActivation.btnActivate.PerformClick()

                                  Forms.frmContact.Show()
                                  Forms.frmContact.cbContactSubject.Text = "Bug report"
                                  Forms.frmContact.txtContactMessage.Text = "The grid stays empty."
                                  Forms.frmContact.txtContactEmailAdr.Text = "jan@example.org"
                                  Forms.frmContact.btnContactSend.PerformClick()

                                  Dim strMail As String = Assert.Single(Mails())
                                  Assert.Contains("Subject: Bug report", strMail)
                                  Assert.Contains("<message body start> The grid stays empty. <message body end>", strMail)
                              End Sub)
    End Sub

    ''' <summary>A stored licence key that decrypts to another key than the activated one is refused.</summary>
    <Fact>
    Public Sub StartRefusesALicenceKeyOfAnotherKey()
        RunWithStandIns(True, Sub()
                                  StartProgram()
                                  Forms.MainForm.Close()
                                  blnEncryptKey = True
                                  ' This key differs from WellFormedKey in its first group and is
                                  ' written without dashes.
                                  Dim strOtherLicence As String = Main_Lic_Enc_Dec("ZZZZZ3DEFGHIJ4K56L786MNOP")
                                  Assert.NotEqual("ERROR", strOtherLicence)
                                  Registry.SetValue(KeyName, "ActivationStatus", "Activated")
                                  Registry.SetValue(KeyName, "ActivationKey", WellFormedKey)
                                  Registry.SetValue(KeyName, "LicenseKey", strOtherLicence)
                                  ' The activated key is placed in both the registry and the
                                  ' settings, so only the stored licence value disagrees with it
                                  ' at the next start.
                                  SyvoRix.My.MySettings.Default.ActivateKey = WellFormedKey
                                  Try
                                      StartProgram()
                                  Finally
                                      ' Both the settings key and the global mismatch flag are
                                      ' cleared even on failure, so later starts are neither
                                      ' activated nor already flagged.
                                      SyvoRix.My.MySettings.Default.ActivateKey = ""
                                      blnLicMismatchDetected = False
                                  End Try

                                  Assert.Equal("Trial", Registry.GetValue(KeyName, "ActivationStatus", ""))
                                  ' After the start detects the mismatch, it sets status back to
                                  ' Trial, records LicMismatch as "True", and clears the stored
                                  ' licence value.
                                  Assert.Equal("True", Registry.GetValue(KeyName, "LicMismatch", ""))
                                  Assert.Equal("", Registry.GetValue(KeyName, "LicenseKey", ""))
                                  Assert.EndsWith(" (Trial)", Forms.MainForm.Text)
                              End Sub)
    End Sub

    <Fact>
    Public Sub WithoutConnectionEachOnlineActionSaysSo()
        ' Both servers are already stopped, so every online action below fails to connect.
        RunWithStandIns(False, Sub()
                                   StartProgram()
                                   Dialogs.Clear()
                                   ' Five online actions are run in turn. Between them they must
                                   ' yield the update message, the internet-connection message,
                                   ' exactly two "No Connection" messages and the activation
                                   ' message.
                                   Forms.MainForm.UpdateTSMI.PerformClick()
                                   Forms.MainForm.WebTSMI.PerformClick()
                                   Forms.frmListManager.ListMusicGenreTSMI.PerformClick()
                                   With Forms.frmActivation
                                       .Show()
                                       .btnActivateObtain.PerformClick()
                                       .txtActivateKey.Text = WellFormedKey
                                       .btnActivate.PerformClick()
                                   End With

                                   Assert.Contains("Check for Update: You are not connected to the internet.", Dialogs)
                                   Assert.Contains("Internet Connection: You are not connected to the internet.", Dialogs)
                                   Assert.Equal(2, Dialogs.Where(Function(d) d = "No Connection: You are not connected to the internet.").Count())
                                   Assert.Contains("Activation: You don't have an internet connection.", Dialogs)
                                   ' An activation attempt without a connection changes nothing in
                                   ' the registry: the status stays Trial.
                                   Assert.Equal("Trial", Registry.GetValue(KeyName, "ActivationStatus", ""))
                               End Sub)
    End Sub

    ''' <summary>
    ''' Every fifth unhandled error offers the log for mailing; a Yes mails it and deletes it. (The
    ''' errors are raised as the application base raises them, but without ending the test's run.)
    ''' </summary>
    <Fact>
    Public Sub FifthUnhandledErrorMailsTheLog()
        RunWithStandIns(True, Sub()
                                  ' Set before any error so that the offer to mail the log, which
                                  ' comes with the fifth error, is answered Yes.
                                  Answer = DialogResult.Yes
                                  ' OnUnhandledException is protected on
                                  ' WindowsFormsApplicationBase, so it is reached through
                                  ' reflection and invoked on the program's own application
                                  ' object. Passing False as exitApplication in the event args
                                  ' keeps the test process running.
                                  Dim raise As MethodInfo = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnUnhandledException", BindingFlags.NonPublic Or BindingFlags.Instance)
                                  For i As Integer = 1 To 4
                                      raise.Invoke(SyvoRix.My.MyProject.Application, {New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(False, New InvalidOperationException("error " & i))})
                                  Next
                                  ' After four errors the count in the registry is 4 and no mail
                                  ' has gone out yet.
                                  Assert.Equal(4, Registry.GetValue(KeyName, "ErrorLogCount", 0))
                                  Assert.Empty(Mails())
                                  raise.Invoke(SyvoRix.My.MyProject.Application, {New Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs(False, New InvalidOperationException("error 5"))})

                                  ' The fifth error brings the "Error Log:" offer. The single mail
                                  ' holds both the first and the fifth error, so the whole log is
                                  ' sent; then the log file is deleted and the count returns to 0.
                                  Assert.Contains(Dialogs, Function(d) d.StartsWith("Error Log:"))
                                  Dim strMail As String = Assert.Single(Mails())
                                  Assert.Contains("Subject: Error Log Auto-Mail", strMail)
                                  Assert.Contains("error 1", strMail)
                                  Assert.Contains("error 5", strMail)
                                  Assert.False(File.Exists(strApplicationPath & "\AMM_ERROR_LOG.txt"))
                                  Assert.Equal(0, Registry.GetValue(KeyName, "ErrorLogCount", -1))
                              End Sub)
    End Sub

End Class
