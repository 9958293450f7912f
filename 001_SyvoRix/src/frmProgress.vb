Public Class frmProgress

    'CANCEL button, set flag to cancel
    Private Sub btnProgressCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgressCancel.Click
        Me.lblProgressMain.Text = "Process cancelled, please wait..."

        'Refresh
        Me.Refresh()

        ' CancelAsync only sets CancellationPending, so each worker must check it to stop.
        strProcCancel = "CANCEL"

        'Send cancel messages to background workers
        frmMP3Manager.BackgroundWorkerFindFiles.CancelAsync()
        frmMP3Manager.BackgroundWorkerImportFile.CancelAsync()
    End Sub

End Class
