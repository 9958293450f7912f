Public Class frmAbout
    Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    ''' <summary>
    ''' Button click to close form.
    ''' </summary>
    Private Sub btnAboutClose_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                Handles btnAboutClose.Click
        ' Esc also lands here through CancelButton. Close is still needed because DialogResult
        ' alone closes the form only when it is shown modally.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Once form loads, add the license info and other data
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Me.Load
        Try
            If My.Application.Info.Title <> "" Then
                Me.Text = "About " & My.Application.Info.Title
            Else
                Me.Text = "About " & System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If

            'Format the version information using the text set into
            '   the version label as the format string.
            lblAboutVersion.Text = "Rendaro MediaManager " & String.Format(lblAboutVersion.Text, _
                                    My.Application.Info.Version.Major, _
                                    My.Application.Info.Version.Minor, _
                                    My.Application.Info.Version.Build, _
                                    My.Application.Info.Version.Revision) & " for Microsoft Windows®"


            lblAboutCopyright.Text = My.Application.Info.Copyright
            lblAboutCreated.Text = "Created by Jan de Vries"
            lblAboutWinVersion.Text = "Compatible with Microsoft Windows XP(SP3), Vista, 7 operating systems," & vbCrLf & _
                                      "Microsoft Office " & strMSOffVers
            lblAboutWarning.Text = "This is a product of Zalrorel. You are authorised to use this software for your own private use only."

            ' A missing key returns Nothing and a missing value returns "". Both compare equal to
            ' "", so either case shows "Not activated".
            If My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", "") = "" Then
                lblAboutActiveKey.Text = "Not activated"
                lblAboutLicensedTo.Text = "Not activated"
            Else
                ' This shows the current Windows user name, not a name stored with the licence.
                lblAboutLicensedTo.Text = System.Environment.UserName

                ' The activation key is read as its own value, so it can be blank even when a
                ' licence key exists.
                lblAboutActiveKey.Text = My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", "")
            End If
        Catch ex As Exception
            ' Labels set before the failure keep their new text, and the form still opens.
            MessageBox.Show("Error: " & ex.Message, "About Load Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Button click to check the license status and activate the program.
    ''' </summary>
    Private Sub btnAboutActivate_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                Handles btnAboutActivate.Click
        ' The labels filled in Load are not read again after this call.
        Call modRegister.User_Legal_Status()
    End Sub
    ''' <summary>
    ''' A button click to get the disclaimer and show it in a seperate custom message window
    ''' </summary>
    Private Sub btnAboutDisclaimer_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                    Handles btnAboutDisclaimer.Click
        ' This uses the default form instance, shown modelessly, so the About window stays usable.
        With frmCustDialogMessage
            .Text = "Disclaimer"
            .StartPosition = FormStartPosition.CenterScreen
            .btnCustMessageCopyFile.Visible = False
            .lblCustMessage.Height = 1100
            .lblCustMessage.Text = strDisclaimerText
            .Show()
        End With
    End Sub
End Class
