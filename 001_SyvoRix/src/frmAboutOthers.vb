''' <summary>
''' Shows a small dialog whose OK button closes it and whose link label first checks for an internet
''' connection, then marks the link visited and opens a fixed web page in the default browser,
''' reporting any failure in a message box.
''' </summary>
Public Class frmAboutOthers

#Region "Button Events"

    Private Sub btnAboutOthersOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutOthersOK.Click
        'Close this form
        Me.Close()
    End Sub

#End Region

#Region "Label Events"

    Private Sub lblAboutMP3Link_LinkClicked(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                    Handles lblAboutOthersMP3Link.LinkClicked

        'If no internet connection is available inform the user
        Dim result As Boolean = modCheckConnection.IsConnectionAvailable()
        ' When no connection is reported, the handler returns before the link is marked visited,
        ' so the label keeps its unvisited look.
        If result = False Then
            MessageBox.Show("You are not connected to the internet.", "No Connection", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Try
            'Open link to ID3v2Easy webpage using the default webbrowser
            Dim target As String = "http://www.id3.org/ID3v2Easy"
            'Highlight that the link has been used
            lblAboutOthersMP3Link.Links(0).Visited = True
            ' Only a target starting with http is passed to the shell; anything else gets the
            ' message below instead of being started.
            If (target IsNot Nothing) AndAlso target.StartsWith("http") Then
                System.Diagnostics.Process.Start(target)
            Else
                MessageBox.Show("The link is not available.", "Weblink", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' An exception from starting the browser or from the link collection is shown with its
            ' message rather than escaping the event handler.
            MessageBox.Show("Error: " & ex.Message, "About Audio Link Error", _
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return
    End Sub
#End Region

End Class
