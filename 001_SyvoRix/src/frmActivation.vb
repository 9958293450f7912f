Partial Public Class frmActivation
    ''' <summary>
    ''' Handles the Click event of the btnActivate control.
    ''' Activates the program.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        MediaManager_Activation()
    End Sub ' btnActivate_Click

    ''' <summary>
    ''' Handles the Click event of the btnActivateObtain control.
    ''' Opens a web link from a string
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub btnActivateObtain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivateObtain.Click
        ' Checked first so that no browser is started without a connection.
        If IsConnectionAvailable() = False Then
            MessageBox.Show("You are not connected to the internet.", "No Connection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            Dim sLinkName As String = "http://www.product-site.example/download.html"
            ' Only links starting with "http" reach Process.Start, which opens them in the default
            ' browser.
            If sLinkName IsNot Nothing AndAlso sLinkName.StartsWith("http") Then
                Process.Start(sLinkName)
            Else
                MessageBox.Show("The link is not available.", "Weblink", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Process.Start can throw, for example when no program is registered for the link. The
            ' error is reported here so it does not propagate.
            MessageBox.Show("Error: " & ex.Message, "Website Open Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub ' btnActivateObtain_Click

    ''' <summary>
    ''' Handles the Click event of the btnActivateClose control.
    ''' Close this form
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub btnActivateClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivateClose.Click
        ' This button is also the CancelButton, so Escape comes here as well.
        Me.Close()
    End Sub ' btnActivateClose_Click

    ''' <summary>
    ''' Handles the Click event of the btnActivateEnterKey control.
    ''' Enter the activation key
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub btnActivateEnterKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivateEnterKey.Click
        ' Modal: this form waits until the key dialog is closed.
        frmActiveKey.ShowDialog()
    End Sub ' btnActivateEnterKey_Click

    ''' <summary>
    ''' Handles the TextChanged event of the txtActivateProdKey control.
    ''' If any text has been entered
    ''' then the user can activate.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub txtActivateProdKey_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtActivateKey.TextChanged
        ' btnActivate starts disabled and is the AcceptButton, so Enter does nothing until a key
        ' is typed. Any text counts, including spaces only.
        If txtActivateKey.Text.Length > 0 Then
            btnActivate.Enabled = True
        Else
            btnActivate.Enabled = False
        End If
    End Sub ' txtActivateProdKey_TextChanged

    ''' <summary>
    ''' Handles the Activated event of the frmActivation control.
    ''' Displays a license mismatch
    ''' warning.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
    Private Sub frmActivation_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If blnShowLicMismatchMess = True Then
            ' Cleared before the message box opens, so that the Activated event raised when focus
            ' returns to this form does not show the warning a second time.
            blnShowLicMismatchMess = False
            MessageBox.Show("Rendaro MediaManager has detected that your license key does not match the activation key. The cause could be that you have re-installed the same version of Rendaro MediaManager." & vbCrLf & vbCrLf & "You will have to activate again using the 25 character activation key received by email.", "License Mismatch", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub ' frmActivation_Activated
End Class
