' A small dialog where the user picks audio or video loading. Each choice puts "Loading..." and a
' wait icon in MainForm's status bar, runs the matching open routine, clears the status and then
' closes this dialog. The manager button sets a shared flag and then takes the audio path.
Option Strict On

Public Class frmCompressOption

    Private Sub btnConvertCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertCancel.Click
        Me.Close()
    End Sub

    Private Sub btnConvertAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertAudio.Click
        Convert_Audio_Open()

    End Sub

    Private Sub btnConvertVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertVideo.Click

        ' Refresh repaints the status bar right away, so the message shows before the long
        ' DB_Video_Open call holds up the UI thread.
        With MainForm
            .lblStatusRecordsMain.Text = ""
            .lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
            .Refresh()
        End With

        DB_Video_Open()

        With MainForm
            .lblStatusLoadMain.Text = ""
            .lblStatusLoadMain.Image = Nothing
            .Refresh()
        End With

        Me.Close()

    End Sub

    Private Sub btnConvertOpenMan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertOpenMan.Click
        ' The flag is set before the audio load, so it is already True while that load runs and
        ' afterwards.
        blnOpenCompMedMan = True
        Convert_Audio_Open()
    End Sub

    ''' <summary>
    ''' The audio and manager buttons both use this routine. It matches the video handler except
    ''' that it calls DB_MP3_Open.
    ''' </summary>
    Private Sub Convert_Audio_Open()

        With MainForm
            .lblStatusRecordsMain.Text = ""
            .lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
            .Refresh()
        End With

        DB_MP3_Open()

        With MainForm
            .lblStatusLoadMain.Text = ""
            .lblStatusLoadMain.Image = Nothing
            .Refresh()
        End With

        Me.Close()

    End Sub

    Private Sub frmCompressOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With ToolTipConvertOption
            .SetToolTip(btnConvertAudio, "Audio")
            .SetToolTip(btnConvertVideo, "Video")
            .SetToolTip(btnConvertOpenMan, "Open compressed media manager in audio")
        End With

    End Sub

End Class
