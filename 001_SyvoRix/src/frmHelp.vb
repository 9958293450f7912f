''' <summary>
''' A help window built around the WebBrowser control that runs in one of two modes, chosen in the
''' Load handler from the form's caption. A caption of exactly "Webbrowser" gives a maximized
''' browser with the navigation menu, hides the print button and clears the main form's loading
''' status; any other caption gives a normal-sized popup with only a print button. The caption must
''' therefore be set before the form loads. Toolbar and menu handlers each pass straight to the
''' matching WebBrowser call.
''' </summary>
Public Class frmHelp


    Private Sub btnHelp_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp_Print.Click
        ' Rebuilds the shared application path so the file check below uses the current strAppData
        ' and strAppName values.
        strApplicationPath = strAppData & strAppName

        ' verify help file exists
        If My.Computer.FileSystem.FileExists(strApplicationPath & "\amm_help.htm") = True Then
            Try
                WebBrowserHelp.Print()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Help Printing Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Me.Text = "Webbrowser" Then ' show help as full browser
                Me.btnHelp_Print.Visible = False
                Me.WindowState = FormWindowState.Maximized
                mnuHelp.Visible = True
                With MainForm
                    ' Clears both the status text and its image, then refreshes so the cleared
                    ' status is painted at once.
                    MainForm.lblStatusLoadMain.Text = ""
                    MainForm.lblStatusLoadMain.Image = Nothing
                    MainForm.Refresh()
                End With
            Else    ' show help as popup
                Me.btnHelp_Print.Visible = True
                Me.WindowState = FormWindowState.Normal
                mnuHelp.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Help Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#Region "Help Browser Menu"

    Private Sub tsbHelpBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelpBack.Click
        ' GoBack and GoForward simply return False when there is no history, so these clicks need
        ' no guard.
        WebBrowserHelp.GoBack()
    End Sub

    Private Sub tsbHelpForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelpForward.Click
        WebBrowserHelp.GoForward()
    End Sub

    Private Sub tsbHelpStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelpStop.Click
        WebBrowserHelp.Stop()
    End Sub

    Private Sub tsbHelpRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelpRefresh.Click
        WebBrowserHelp.Refresh()
    End Sub

    Private Sub tsbHelpHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelpHome.Click
        WebBrowserHelp.GoHome()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Unlike btnHelp_Print, this path has no file check and no error handling.
        WebBrowserHelp.Print()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        WebBrowserHelp.ShowPrintPreviewDialog()
    End Sub

    Private Sub tsbHelpPageProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbHelpPageProperties.Click
        WebBrowserHelp.ShowPropertiesDialog()
    End Sub

#End Region

End Class
