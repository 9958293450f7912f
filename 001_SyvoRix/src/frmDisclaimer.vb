''' <summary>
''' Presents the disclaimer text held in strDisclaimerText; accepting opens SplashScreenMain and
''' then closes this form, while cancelling only closes it.
''' </summary>
Public Class frmDisclaimer

    Dim blnInstallFolderMissing As Boolean = False

    Private Sub btnDisclaimerCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisclaimerCancel.Click

        Me.Close()

    End Sub

    Private Sub frmDisclaimer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' This runs on every activation, so once the flag is True the form closes as soon as it is
        ' shown or regains focus.
        If blnInstallFolderMissing = True Then

            Me.Close()

        End If

    End Sub

    Private Sub frmDisclaimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblDisclaimerText.Text = strDisclaimerText

    End Sub

    Private Sub btnDisclaimerAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisclaimerAccept.Click

        SplashScreenMain.Show()

        Me.Close()

    End Sub

End Class
