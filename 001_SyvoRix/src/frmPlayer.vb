''' <summary>
''' Plays the media listed in listPlay through the embedded Windows Media Player control and reports
''' progress in the status strip. On load it confirms the player is installed, then plays a single
''' entry directly or, for several entries, sets blnPlaylistActive and hands off to Create_Playlist
''' and Play_All. PlayStateChange then keeps the list selection and "Now playing" text in step with
''' the control, while a double-click starts a chosen entry. Closing the form clears
''' blnPlaylistActive and sPlaylist so a later opening starts without an old playlist.
''' </summary>
Public Class frmPlayer
    Private Sub frmPlayer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Cleared here because double-click and load decide between playlist and single-file
        ' playback from this flag.
        blnPlaylistActive = False
        sPlaylist = Nothing
    End Sub
    Private Sub frmPlayer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Dim sProgramFiles32 As String
            ' In a 32-bit process on 64-bit Windows this resolves to the x86 Program Files folder.
            sProgramFiles32 = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

            If My.Computer.FileSystem.FileExists(sProgramFiles32 & "\Windows Media Player\wmplayer.exe") = False Then
                MessageBox.Show("Windows Media Player could not be found.", "WMP Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
                ' Close does not end the Load handler, so without this the code below would still
                ' run against the control.
                Exit Sub
            End If

            With WMPlayer
                .Ctlenabled = True
            End With

            ' One entry plays directly, two or more go through the playlist path, and an empty
            ' list closes the form.
            If listPlay.Items.Count = 1 Then
                sMediaURL = listPlay.Items(0).Text
                If String.IsNullOrEmpty(sMediaURL) = False Then
                    tsslStatusPlayerError.Text = ""
                    WMPlayer.URL = sMediaURL
                    WMPlayer.Ctlcontrols.play()
                Else
                    tsslStatusPlayerError.Text = "The media file was not found."
                End If
            ElseIf listPlay.Items.Count > 1 Then
                blnPlaylistActive = True
                Create_Playlist()
                Play_All()
            Else
                Me.Close()
            End If

            ' currentMedia can still be Nothing here, for example when the single entry's text was
            ' empty.
            If IsNothing(WMPlayer.currentMedia) = False Then
                tsslStatusPlayer.Text = "Now playing: " & WMPlayer.currentMedia.getItemInfo("Artist") & " - " _
                    & WMPlayer.currentMedia.getItemInfo("Title")
            End If

            listPlay.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Media Player Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub WMPlayer_MediaError(sender As Object, _
            e As AxWMPLib._WMPOCXEvents_MediaErrorEvent) _
            Handles WMPlayer.MediaError

        tsslStatusPlayer.Text = ""
        MessageBox.Show("Cannot play media file.", "Media Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

    Public Sub WMPlayer_PlayStateChange(sender As Object, _
            e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) _
                Handles WMPlayer.PlayStateChange

        Try
            ' Only the Playing state moves the selection. Other states, such as Paused, leave the
            ' status text untouched.
            If WMPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                If listPlay.Items.Count = 1 Then
                    ' A one-entry list is not a playlist, so any leftover sPlaylist is dropped
                    ' once it plays.
                    sPlaylist = Nothing
                End If

                ' The return value of Show_NowPlaying is used as a row index into listPlay.
                Dim currentSelection As Integer = Show_NowPlaying()
                With listPlay
                    .Items(currentSelection).Selected = True
                    .EnsureVisible(currentSelection)
                End With

                If WMPlayer.playState <> WMPLib.WMPPlayState.wmppsBuffering And _
                    WMPlayer.playState <> WMPLib.WMPPlayState.wmppsReconnecting Then
                    tsslStatusPlayer.Text = "Now playing: " & WMPlayer.currentMedia.getItemInfo("Artist") & " - " _
                        & WMPlayer.currentMedia.getItemInfo("Title") & " (" & _
                        WMPlayer.currentMedia.durationString & ")"
                End If
            Else
                ' Stopped and MediaEnded both blank the status text.
                If WMPlayer.playState = WMPLib.WMPPlayState.wmppsStopped Or _
                    WMPlayer.playState = WMPLib.WMPPlayState.wmppsMediaEnded Then
                    tsslStatusPlayer.Text = ""
                    Me.Refresh()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub listPlay_DoubleClick(sender As Object, e As System.EventArgs) Handles listPlay.DoubleClick
        Try
            ' Throws when no row is selected, and the empty Catch below then ignores the
            ' double-click.
            Dim currentSelection As Integer = listPlay.SelectedIndices(0)

            If blnPlaylistActive = True Then
                ' In playlist mode the row index is passed on, so the playlist can jump to that
                ' entry.
                Play_All_Select(currentSelection)
            Else
                sMediaURL = listPlay.SelectedItems(currentSelection).Text
                If String.IsNullOrEmpty(sMediaURL) = False Then
                    tsslStatusPlayerError.Text = ""
                    WMPlayer.URL = sMediaURL
                    WMPlayer.Ctlcontrols.play()
                Else
                    tsslStatusPlayerError.Text = "The media file was not found."
                End If
            End If
            If IsNothing(WMPlayer.currentMedia) = False Then
                tsslStatusPlayer.Text = "Now playing: " & WMPlayer.currentMedia.getItemInfo("Artist") & " - " _
                    & WMPlayer.currentMedia.getItemInfo("Title")
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
