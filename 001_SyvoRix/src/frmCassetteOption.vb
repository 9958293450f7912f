Public Class frmCassetteOption
    Private Sub frmCassetteOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'create tooltips for form control elements
        With ToolTipCassOpt
            .SetToolTip(optbtnCassAudOri, "Audio cassette tapes recorded by a recording company for public distribution")
            .SetToolTip(optbtnCassAudCus, "Audio cassette tapes recorded at home for personal use")
            .SetToolTip(optbtnCassVidOri, "Video cassette tapes recorded by a recording company for public distribution")
            .SetToolTip(optbtnCassVidCus, "Video cassette tapes recorded at home for personal use, eg. home videos")
        End With

        'Select the 1st radio button
        optbtnCassAudOri.Select()
    End Sub

    Private Sub btnCassDSCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCassDSCancel.Click
        ' The designer also sets DialogResult.Cancel on this button, which already ends a modal
        ' ShowDialog; Close also covers a form opened with Show.
        Me.Close()
    End Sub

    Private Sub btnCassDSOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCassDSOK.Click
        Dim strCassDBRadioChecked As String

        'update DB loading status
        With MainForm
            .lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
            ' Repaint the main form now, because the load below runs on this thread and would
            ' otherwise block the "Loading..." text and icon from appearing until it finishes.
            .Refresh()
        End With

        'close all open delete forms
        Batch_Delete_Reset()

        Try
            Dim boolCassDBRadio As Boolean = True

            If optbtnCassAudOri.Checked = boolCassDBRadio Then
                strCassDBRadioChecked = "CassAudOri"
            ElseIf optbtnCassAudCus.Checked = boolCassDBRadio Then
                strCassDBRadioChecked = "CassAudCus"
            ElseIf optbtnCassVidOri.Checked = boolCassDBRadio Then
                strCassDBRadioChecked = "CassVidOri"
            ElseIf optbtnCassVidCus.Checked = boolCassDBRadio Then
                strCassDBRadioChecked = "CassVidCus"
            Else
                Dim strCassDBMessage As String = "No selection was made."
                Dim strCassDBCaption As String = "Select Option"

                MessageBox.Show(strCassDBMessage, strCassDBCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                With MainForm
                    .lblStatusLoadMain.Text = ""
                    .lblStatusLoadMain.Image = Nothing
                    .Refresh()
                End With
                ' Returning here skips the Close below, so the dialog stays open
                ' for another choice.
                Exit Sub
            End If

            Select Case strCassDBRadioChecked
                Case "CassAudOri"
                    ' lblLoadedDB.Text is the only record of which index is loaded, so this string
                    ' must match the label text exactly or the index reloads every time.
                    If (MainForm.lblLoadedDB.Text = "Original Audio Cassette Index") = True Then
                        'if requested database is already loaded: do nothing
                    Else
                        'clear the "number of records" status bar text
                        MainForm.lblStatusRecordsMain.Text = ""
                        'open database
                        DB_CassAudOri_Open()
                    End If
                Case "CassAudCus"
                    If (MainForm.lblLoadedDB.Text = "Custom Audio Cassette Index") = True Then
                        'if requested database is already loaded: do nothing
                    Else
                        'clear the "number of records" status bar text
                        MainForm.lblStatusRecordsMain.Text = ""
                        'open database
                        DB_CassAudCus_Open()
                    End If
                Case "CassVidOri"
                    If (MainForm.lblLoadedDB.Text = "Original Video Cassette Index") = True Then
                        'if requested database is already loaded: do nothing
                    Else
                        'clear the "number of records" status bar text
                        MainForm.lblStatusRecordsMain.Text = ""
                        'open database
                        DB_CassVidOri_Open()
                    End If
                Case "CassVidCus"
                    If (MainForm.lblLoadedDB.Text = "Custom Video Cassette Index") = True Then
                        'if requested database is already loaded: do nothing
                    Else
                        'clear the "number of records" status bar text
                        MainForm.lblStatusRecordsMain.Text = ""
                        'open database
                        DB_CassVidCus_Open()
                    End If
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            ' A failed load is reported here, and the status reset and Close below still run
            ' afterwards.
            MessageBox.Show("Error: " & ex.Message, "Cassette DB Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'update DB loading status
        With MainForm
            .lblStatusLoadMain.Text = ""
            .lblStatusLoadMain.Image = Nothing
            .Refresh()
        End With

        'close this form
        Me.Close()
    End Sub

End Class
