Public Class frmProgress

    ''' <summary>
    ''' Mono ignores a Close (WM_CLOSE) while another form is the active modal one, as the
    ''' Compressed Media Manager is, and this window would stay on the screen after the search or
    ''' import it shows; Windows closes it. The form has no closing handlers, so it is disposed
    ''' at once.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_CLOSE As Integer = &H10
        If m.Msg = WM_CLOSE Then
            Me.Dispose()
            Exit Sub
        End If
        MyBase.WndProc(m)
    End Sub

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
