''' <summary>
''' A wait dialog that dispatches one erase, delete or export job when it is activated. The job is
''' chosen from shared flags that the caller sets before showing the form: strEraseDB,
''' strExportOriginate, strExpLoc, strExportType and strExpLocation. Load sizes the layout and
''' resets the progress bar when the title is an export or erase title, so the caller must set the
''' form's Text first. For exports, the requesting form's status label is filled in before the
''' export runs and cleared after it, and closing the dialog clears strEraseDB.
''' </summary>
Public Class frmWait

    ''' <summary>
    ''' Activated can fire each time the form regains focus. Every export branch clears strExpLoc to
    ''' "", so a later activation with no new request reaches the final Else and closes the form
    ''' instead of exporting again.
    ''' </summary>
    Private Sub frmWait_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' When the title is the trial-notice text, the form only shows a message and nothing
            ' is dispatched.
            If Me.Text = "Rendaro MediaManager Trial" Then
                Exit Sub
            End If
            ' The work below runs on the UI thread inside this handler, so the dialog is repainted
            ' first and then held visible for one second before the blocking call.
            Me.Refresh()
            System.Threading.Thread.Sleep(1000)

            'ERASE Audio
            If strEraseDB = "Erase_MP3" Then
                ' Each erase or delete branch exits right after its routine, so erase and export
                ' never both run in one activation.
                Erase_MP3()
                Exit Sub
            End If

            'ERASE Rejects
            If strEraseDB = "Erase_Rejects" Then
                Erase_Rejects()
                Exit Sub
            End If

            'ERASE Wishlist
            If strEraseDB = "Erase_Wishlist" Then
                Erase_Wishlist()
                Exit Sub
            End If

            'ERASE Video
            If strEraseDB = "Erase_Video" Then
                Erase_Video()
                Exit Sub
            End If

            'DELETE Selected Audio and Video
            If strEraseDB = "Delete_Audio_Select" Or strEraseDB = "Delete_Video_Select" Then
                ' Selected audio and selected video share one routine that takes no arguments, so
                ' any distinction between them can only come from strEraseDB itself.
                Delete_Audio_Video_Selected()
                Exit Sub
            End If

            'EXPORT
            'show message on status bar
            Select Case strExportOriginate
                ' strExportOriginate names the requesting form. Each case writes "Exporting to "
                ' plus the type to that form's label and picks an icon. A type outside the three
                ' names keeps the label's earlier image, and an unknown originator shows no status
                ' at all.
                Case "Main"
                    With MainForm
                        .lblStatusExportMain.Text = "Exporting to " & strExportType
                        Select Case strExportType
                            Case "Excel Workbook"
                                .lblStatusExportMain.Image = My.Resources.excel_16
                            Case "Word Document"
                                .lblStatusExportMain.Image = My.Resources.word_16
                            Case "Text File"
                                .lblStatusExportMain.Image = My.Resources.text_16
                        End Select
                        .Refresh()
                    End With
                Case "Batch"
                    With frmBatchEdit
                        .lblStatusExportBatch.Text = "Exporting to " & strExportType
                        Select Case strExportType
                            Case "Excel Workbook"
                                .lblStatusExportBatch.Image = My.Resources.excel_16
                            Case "Word Document"
                                .lblStatusExportBatch.Image = My.Resources.word_16
                            Case "Text File"
                                .lblStatusExportBatch.Image = My.Resources.text_16
                        End Select
                        .Refresh()
                    End With
                Case "Download"
                    With frmMP3Manager
                        .lblStatusMP3ExportDownload.Text = "Exporting to " & strExportType
                        Select Case strExportType
                            Case "Excel Workbook"
                                .lblStatusMP3ExportDownload.Image = My.Resources.excel_16
                            Case "Word Document"
                                .lblStatusMP3ExportDownload.Image = My.Resources.word_16
                            Case "Text File"
                                .lblStatusMP3ExportDownload.Image = My.Resources.text_16
                        End Select
                        .Refresh()
                    End With
                Case "SearchResults"
                    With frmSearchResults
                        .lblStatusExportSR.Text = "Exporting to " & strExportType
                        Select Case strExportType
                            Case "Excel Workbook"
                                .lblStatusExportSR.Image = My.Resources.excel_16
                            Case "Word Document"
                                .lblStatusExportSR.Image = My.Resources.word_16
                            Case "Text File"
                                .lblStatusExportSR.Image = My.Resources.text_16
                        End Select
                        .Refresh()
                    End With
            End Select

            ' MainWord and MainPrint share the Word path and differ only in blnExpPrint, which the
            ' caller has already set. Because strExpLoc is cleared before the export call, the
            ' request is consumed even if the export throws.
            If strExpLoc = "MainWord" Or strExpLoc = "MainPrint" Then
                strExpLoc = ""
                Export_Word(strExpLocation, blnExpPrint, strOpenDB)
                Me.Close()
            ElseIf strExpLoc = "MainExcel" Then
                strExpLoc = ""
                ' Custom cassette indexes are recognised by the loaded-database label text and use
                ' a separate Excel exporter.
                If MainForm.lblLoadedDB.Text = "Custom Audio Cassette Index" Or MainForm.lblLoadedDB.Text = "Custom Video Cassette Index" Then
                    Export_Excel_CustomCassette(strExpLocation)
                Else
                    Export_Excel(strExpLocation)
                End If
                Me.Close()
            ElseIf strExpLoc = "MainText" Then
                strExpLoc = ""
                ' Unlike the Word and Excel branches, the text branches do not close the form
                ' here. The dialog stays open while the status label below is still cleared.
                Export_Text(strExpLocation)
            ElseIf strExpLoc = "MP3Word" Then
                strExpLoc = ""
                ' The location follows the MP3 manager's data-type label: "[File index]" becomes
                ' "MP3 Search" and "[Reject files]" becomes "Converted Audio Rejects". Any other
                ' label leaves strExpLocation at whatever it already held.
                If frmMP3Manager.lblStatusMP3BarDataType.Text = "[File index]" Then
                    strExpLocation = "MP3 Search"
                ElseIf frmMP3Manager.lblStatusMP3BarDataType.Text = "[Reject files]" Then
                    strExpLocation = "Converted Audio Rejects"
                End If
                ' Printing is forced off here, so a print flag left over from a main-form request
                ' does not carry over.
                blnExpPrint = False
                Export_Word(strExpLocation, blnExpPrint, strOpenDB)
                Me.Close()
            ElseIf strExpLoc = "MP3Excel" Then
                strExpLoc = ""
                If frmMP3Manager.lblStatusMP3BarDataType.Text = "[File index]" Then
                    strExpLocation = "MP3 Search"
                ElseIf frmMP3Manager.lblStatusMP3BarDataType.Text = "[Reject files]" Then
                    strExpLocation = "Converted Audio Rejects"
                End If
                Export_Excel(strExpLocation)
                Me.Close()
            ElseIf strExpLoc = "MP3Text" Then
                strExpLoc = ""
                If frmMP3Manager.lblStatusMP3BarDataType.Text = "[File index]" Then
                    strExpLocation = "MP3 Search"
                ElseIf frmMP3Manager.lblStatusMP3BarDataType.Text = "[Reject files]" Then
                    strExpLocation = "Converted Audio Rejects"
                End If
                Export_Text(strExpLocation)
            ElseIf strExpLoc = "BatchWord" Then
                strExpLoc = ""
                ' Batch exports always use the location "Batch", whatever strExpLocation held
                ' before.
                strExpLocation = "Batch"
                blnExpPrint = False
                Export_Word(strExpLocation, blnExpPrint, strOpenDB)
                Me.Close()
            ElseIf strExpLoc = "BatchExcel" Then
                strExpLoc = ""
                strExpLocation = "Batch"
                Export_Excel(strExpLocation)
                Me.Close()
            ElseIf strExpLoc = "BatchText" Then
                strExpLoc = ""
                strExpLocation = "Batch"
                Export_Text(strExpLocation)
            ElseIf strExpLoc = "ExportOption" Then
                strExpLoc = ""
                ' The format comes from the first four characters of strExportType; for example,
                ' "Excel Workbook" gives "Exce". Location and print flag are used exactly as the
                ' caller set them. An unmatched prefix exits before the cleanup below, so the
                ' "Exporting to" status text stays on the requesting form.
                Select Case Strings.Left(strExportType, 4)
                    Case "Exce"
                        If MainForm.lblLoadedDB.Text = "Custom Audio Cassette Index" Or MainForm.lblLoadedDB.Text = "Custom Video Cassette Index" Then
                            Export_Excel_CustomCassette(strExpLocation)
                        Else
                            Export_Excel(strExpLocation)
                        End If
                    Case "Word"
                        Export_Word(strExpLocation, blnExpPrint, strOpenDB)
                    Case "Text"
                        Export_Text(strExpLocation)
                    Case Else
                        Exit Sub
                End Select
            Else
                ' A request that is not recognised simply closes the dialog.
                Me.Close()
            End If

            'clear status bar messages
            Select Case strExportOriginate
                ' This cleanup also runs after Me.Close in the Word and Excel branches, because
                ' Close does not end this handler. It clears the same label that was set above.
                Case "Main"
                    With MainForm
                        .lblStatusExportMain.Text = ""
                        .lblStatusExportMain.Image = Nothing
                        .Refresh()
                    End With
                Case "Batch"
                    With frmBatchEdit
                        .lblStatusExportBatch.Text = ""
                        .lblStatusExportBatch.Image = Nothing
                        .Refresh()
                    End With
                Case "Download"
                    With frmMP3Manager
                        .lblStatusMP3ExportDownload.Text = ""
                        .lblStatusMP3ExportDownload.Image = Nothing
                        .Refresh()
                    End With
                Case "SearchResults"
                    With frmSearchResults
                        .lblStatusExportSR.Text = ""
                        .lblStatusExportSR.Image = Nothing
                        .Refresh()
                    End With
            End Select


        Catch ex As Exception
            ' Any failure in dispatch or export lands here. The cleanup is skipped, so a status
            ' label that was set earlier keeps its "Exporting to" text.
            MessageBox.Show("Error: " & ex.Message, "Export Redirector Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnWaitClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWaitClose.Click
        Me.Close()
    End Sub

    Private Sub frmWait_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing strEraseDB on close stops a stale erase request from running again the next
        ' time the dialog is activated.
        btnWaitClose.Enabled = False
        strEraseDB = ""
    End Sub

    Private Sub frmWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me
            ' Only the export and erase titles get the enlarged 410 by 240 layout, a visible
            ' progress label, a disabled close button and a continuous bar reset to 0 within 0 to
            ' 100.
            If .Text = "Export in progress" Or .Text = "Erasing..." Then
                .lblWaitProgress.Visible = True
                .pnlWait.Size = New Size(410, 170)
                .btnWaitClose.Location = New Point(317, 177)
                .btnWaitClose.Enabled = False
                .Size = New Size(410, 240)
                .progbarWait.Location = New Point(22, 145)
                .progbarWait.Style = ProgressBarStyle.Continuous
                .progbarWait.Minimum = 0
                .progbarWait.Maximum = 100
                .progbarWait.Value = 0

                Select Case .Text
                    Case "Export in progress"
                        ' The large icon is picked from the same title text that chose this
                        ' layout.
                        .pbWaitIcon.BackgroundImage = My.Resources.Export_wait_72
                    Case "Erasing..."
                        .pbWaitIcon.BackgroundImage = My.Resources.db_erase_72
                End Select
                .Refresh()
            End If
            ' The progress text is cleared for every title, including titles that skip the layout
            ' above.
            .lblWaitProgress.Text = ""
        End With
    End Sub

End Class
